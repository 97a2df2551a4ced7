Imports System.Data.SqlClient
Imports System.Data.Sql
Imports APWUtility.Utilità

''' <summary>
''' Holds the IDProspetto range and a reader over the z_TabProspContabili rows of one erogante, both
''' filled in the constructor.
''' </summary>
Public Class clsProspettiContabili
    Private rs As SqlDataReader
    Private m_min As Integer
    Private m_max As Integer

    Public Property ProspettiContabili() As SqlDataReader
        Get
            Return rs
        End Get
        Set(ByVal Value As SqlDataReader)
            rs = Value
        End Set
    End Property
    Public Property MinProsp() As Integer
        Get
            MinProsp = m_min
        End Get
        Set(ByVal Value As Integer)
            m_min = Value
        End Set
    End Property
    Public Property MaxProsp() As Integer
        Get
            MaxProsp = m_max
        End Get
        Set(ByVal Value As Integer)
            m_max = Value
        End Set
    End Property

    ''' <summary>
    ''' Closes rs if it is still open and drops the reference; rs must not be Nothing when this
    ''' runs.
    ''' </summary>
    Private Sub Class_Terminate()
        If Not rs.IsClosed Then rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' IDProspetto 0 means all prospetti; otherwise only that one is selected. Parametri is
    ''' appended raw after AND as an extra SQL condition. The range is computed before these
    ''' filters, so it spans every prospetto of the erogante.
    ''' </summary>
    Public Sub New(ByVal connectionString As String, ByVal Erogante As Integer, Optional ByVal IDProspetto As Integer = 0, Optional ByVal Parametri As String = "")
        Dim sql As String
        Dim rsZ As SqlDataReader = Nothing
        'Crea l'oggetto connessione...
        Dim m_cn As New SqlConnection(connectionString)
        Try
            m_cn.Open()
            sql = "SELECT min(IDProspetto) as minimo, max(IDProspetto) as massimo FROM z_TabProspContabili WHERE CodErogante = " & Erogante
            EseguiSQLRS(sql, rsZ, m_cn)
            ' One aggregate row always returns; with no prospetti, the NULL bounds reach Nz with
            ' fallback 0.
            If rsZ.Read Then
                m_min = Nz(rsZ("minimo"), 0, True)
                m_max = Nz(rsZ("massimo"), 0, True)
            End If
            rsZ.Close()
            sql = "SELECT * FROM z_TabProspContabili WHERE CodErogante=" & Erogante
            If IDProspetto <> 0 Then
                sql = sql & " AND IDProspetto = " & IDProspetto
            End If
            If Parametri <> "" Then
                sql = sql & " AND " & Parametri
            End If
            EseguiSQLRS(sql, rs, m_cn)
            m_cn.Close()
        Catch Ex As Exception
            ' Closes the aggregate reader if the failure left it open, then closes the connection.
            ' The Nothing check covers a failure that happened before rsZ was assigned.
            If rsZ IsNot Nothing AndAlso Not rsZ.IsClosed Then rsZ.Close()
            m_cn.Close()
            MsgBox(Ex.Message & vbCrLf & "clsProspettiContabili NEW - Erogante:" & Erogante & " - IDProspetto:" & IDProspetto & " - Parametri:" & Parametri & " of " & "clsProspettiContabili")
        End Try
        m_cn = Nothing
    End Sub

End Class
