Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports APWUtility.Utilità

Public Class clsCentriCosto

    ''' <summary>
    ''' Reader over the rows chosen by the constructor. TrovaCentro loads it into m_dt on its first
    ''' call, which reads the reader to the end.
    ''' </summary>
    Private rs As SqlDataReader
    Private m_min As Integer
    Private m_max As Integer
    ''' <summary>
    ''' Built once from rs; later TrovaCentro calls filter this table instead of rs.
    ''' </summary>
    Private m_dt As DataTable

    Public Property CentriCosto() As SqlDataReader
        Get
            Return rs
        End Get
        Set(ByVal Value As SqlDataReader)
            rs = Value
        End Set
    End Property
    Public Property MinCent() As Integer
        Get
            MinCent = m_min
        End Get
        Set(ByVal Value As Integer)
            m_min = Value
        End Set
    End Property
    Public Property MaxCent() As Integer
        Get
            MaxCent = m_max
        End Get
        Set(ByVal Value As Integer)
            m_max = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns Decc of the first row whose IDCent equals IDCentro, "non definito" when no row
    ''' matches, or an empty string on failure. Only rows kept by the constructor's IDCentro and
    ''' Parametri filters can be found.
    ''' </summary>
    Public Function TrovaCentro(ByVal IDCentro As Integer) As String
        Dim di As DataRow()
        TrovaCentro = ""
        Try
            If m_dt Is Nothing Then
                m_dt = New DataTable
                m_dt.Load(rs)
            End If
            di = m_dt.Select("IDCent = " & IDCentro)
            If di.Count > 0 Then
                TrovaCentro = Nz(di(0).Item("Decc"), "", True)
            Else
                TrovaCentro = "non definito"
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "TrovaCentro - IDCentro:" & IDCentro & " of " & "clsCentriCosto")
        End Try
    End Function
    ''' <summary>
    ''' IDCentro -1 means no single-centre filter. Parametri is appended raw after AND, so it must
    ''' be a SQL condition on z_TabCentriCosto. The MIN/MAX range is computed before these filters,
    ''' so centres 1 to 40 give MinCent 1 and MaxCent 40 even with IDCentro 5.
    ''' </summary>
    Public Sub New(ByVal connectionString As String, ByVal Erogante As Integer, Optional ByVal IDCentro As Integer = -1, Optional ByVal Parametri As String = "")
        Dim m_cn As SqlConnection
        'Crea l'oggetto connessione...
        m_cn = New SqlConnection(connectionString)
        Dim sql As String
        Dim rsZ As SqlDataReader = Nothing
        Try
            m_cn.Open()
            sql = "SELECT min(idcent) as minimo, max(idcent) as massimo FROM z_TabCentriCosto WHERE CodErogante = " & Erogante
            EseguiSQLRS(sql, rsZ, m_cn)
            ' The aggregate always returns one row; with no centres, the NULL bounds reach Nz with
            ' fallback 0.
            If rsZ.Read Then
                m_min = Nz(rsZ("minimo"), 0, True)
                m_max = Nz(rsZ("massimo"), 0, True)
            End If
            rsZ.Close()
            sql = "SELECT * FROM z_TabCentriCosto WHERE CodErogante=" & Erogante
            If IDCentro <> -1 Then
                sql = sql & " AND IDCent = " & IDCentro
            End If
            If Parametri <> "" Then
                sql = sql & " AND " & Parametri
            End If
            EseguiSQLRS(sql, rs, m_cn)
            m_cn.Close()
        Catch Ex As Exception
            m_cn.Close()
            MsgBox(Ex.Message & vbCrLf & "clsCentriCosto NEW - Erogante:" & Erogante & " - IDCentro:" & IDCentro & " - Parametri:" & Parametri & " of " & "clsCentriCosto")
        End Try
        m_cn = Nothing
    End Sub


End Class
