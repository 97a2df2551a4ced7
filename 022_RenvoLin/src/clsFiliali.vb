Imports System.Data
Imports System.Data.SqlClient
Imports APWUtility.Utilità

''' <summary>
''' Loads the z_TabFiliali rows and code range of one erogante when constructed, and resolves a
''' filiale code to its Main value.
''' </summary>
Public Class clsFiliali

    Private dtFiliali As DataSet1.Z_TabFilialiDataTable
    Private m_minFiliali As Integer
    Private m_maxFiliali As Integer

    ''' <summary>
    ''' Kept from the constructor so FilialeINPS can load the erogante's own record for code 0.
    ''' </summary>
    Private m_Erogante As Integer
    Private m_ConnectionString As String
    Public Property MinFiliali() As Integer
        Get
            MinFiliali = m_minFiliali
        End Get
        Set(ByVal Value As Integer)
            m_minFiliali = Value
        End Set
    End Property
    Public Property MaxFiliali() As Integer
        Get
            MaxFiliali = m_maxFiliali
        End Get
        Set(ByVal Value As Integer)
            m_maxFiliali = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter is empty, so assignments are ignored and the table always comes from the
    ''' constructor.
    ''' </summary>
    Public Property Filiali() As DataTable
        Get
            Return dtFiliali
        End Get
        Set(Value As DataTable)

        End Set
    End Property

    ''' <summary>
    ''' Code 0 returns Main of the first G_AnaErog row of the erogante; any other code scans every
    ''' filiale and keeps Main of the last row with that Codice. The result is trimmed. An unmatched
    ''' code or a failure returns an empty string.
    ''' </summary>
    Public Function FilialeINPS(ByVal Codice As Integer) As String
        FilialeINPS = ""
        Try
            Dim i As Integer
            If Codice = 0 Then
                Dim m_clas As New clsAnagraficaEroganti(m_ConnectionString, m_Erogante)
                If m_clas.dataTable.Rows.Count > 0 Then
                    FilialeINPS = Trim(Nz(m_clas.dataTable.Rows(0)("Main"), "", True))
                End If
                m_clas = Nothing
            Else
                For i = 0 To dtFiliali.Rows.Count - 1
                    If dtFiliali(i).Codice = Codice Then
                        FilialeINPS = Trim(Nz(dtFiliali(i).Main, "", True))
                    End If
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "FilialeINPS - Codice:" & Codice & " in " & "clsFiliali")
        End Try
    End Function
    Public Sub New(ByVal connectionString As String, ByVal Erogante As Integer, Optional ByVal Ordinamento As String = "")
        Dim da As String
        Dim i As Integer
        Dim m_ta As DataSet1TableAdapters.Z_TabFilialiTableAdapter

        Try
            m_ConnectionString = connectionString
            m_ta = New DataSet1TableAdapters.Z_TabFilialiTableAdapter
            m_ta.Connection.ConnectionString = connectionString
            'controllo se filiale già presente
            '
            'Crea l'oggetto connessione...
            Dim m_cn As SqlConnection
            Dim sql As String
            Dim rsZ As SqlDataReader = Nothing
            m_cn = New SqlConnection(connectionString)
            m_cn.Open()
            ' The inner Finally closes the connection even when the range query or the adapter
            ' load fails. A failure in the load leaves the range set and dtFiliali unassigned.
            Try
            m_Erogante = Erogante

            sql = "SELECT min(codice) as minimo, max(codice) as massimo FROM z_TabFiliali WHERE CodErogante = " & Erogante
            EseguiSQLRS(sql, rsZ, m_cn)
            ' One aggregate row always comes back. An erogante without filiali gives NULL bounds,
            ' which reach Nz with fallback 0; codes 2, 5 and 9 give 2 and 9.
            If rsZ.Read Then
                m_minFiliali = Nz(rsZ("minimo"), 0, True)
                m_maxFiliali = Nz(rsZ("massimo"), 0, True)
            End If
            rsZ.Close()
            dtFiliali = m_ta.GetData(Erogante)
            Finally
            m_cn.Close()
            End Try
            m_cn = Nothing
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "clsFiliali - Erogante:" & Erogante & " - Ordinamento:" & Ordinamento)
        End Try
    End Sub
End Class
