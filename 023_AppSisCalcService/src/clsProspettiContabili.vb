Imports QUARETROUtility

Public Class clsProspettiContabili

    ''' <summary>
    ''' Open reader over the z_TabProspContabili rows picked by the constructor, exposed to callers
    ''' through ProspettiContabili.
    ''' </summary>
    Private rs As SqlClient.SqlDataReader

    ''' <summary>
    ''' Lowest and highest IDProspetto for the erogante, taken before the IDProspetto and Parametri
    ''' filters, so they span all of that erogante's prospetti.
    ''' </summary>
    Private m_min As Int32
    Private m_max As Int32

    Public Property ProspettiContabili() As SqlClient.SqlDataReader
        Get
            Return rs
        End Get
        Set(ByVal value As SqlClient.SqlDataReader)
            rs = value
        End Set
    End Property

    Public Property MinProsp() As Int32
        Get
            Return m_min
        End Get
        Set(ByVal value As Int32)
            m_min = value
        End Set
    End Property

    Public Property MaxProsp() As Int32
        Get
            Return m_max
        End Get
        Set(ByVal value As Int32)
            m_max = value
        End Set
    End Property

    Private Sub Class_Terminate()
        If rs.IsClosed Then rs.Close()
        rs = Nothing
    End Sub

    Public Sub New(Erogante As Int32, Optional IDProspetto As Int32 = 0, Optional Parametri As String = "")
        Try
            Dim strFiltro As String
            Dim rs1 As SqlClient.SqlDataReader = Nothing
            ' This separate first query fills rs1 with the ID range, and rs1 is closed before the
            ' row query runs on a new command. Nz supplies 0 as the fallback for each bound.
            EseguiSQLRS("SELECT min(IDProspetto) as minimo, max(IDProspetto) as massimo " & _
            "FROM z_TabProspContabili " & _
            "WHERE CodErogante = " & Erogante, rs1, GlobEro.CreateCommand)
            If rs1.Read Then
                m_min = CInt(Nz(rs1!minimo, 0, True))
                m_max = CInt(Nz(rs1!massimo, 0, True))
            End If
            rs1.Close()

            strFiltro = "SELECT * FROM z_TabProspContabili " & _
                        "WHERE CodErogante=" & Erogante
            ' Zero means no single-prospetto filter, and Parametri is appended as an extra SQL
            ' condition. For example, Erogante 5 and IDProspetto 3 give WHERE CodErogante=5 AND
            ' IDProspetto = 3.
            If IDProspetto <> 0 Then strFiltro &= " AND IDProspetto = " & IDProspetto
            If Parametri <> "" Then strFiltro &= " AND " & Parametri
            EseguiSQLRS(strFiltro, rs, GlobEro.CreateCommand)
        Catch ex As Exception
            ' Errors are logged and not rethrown, so the caller still gets an object whose reader
            ' may be Nothing and whose bounds may still be 0.
            RegistraErrore("clsProspettiContabili NEW - Erogante:" & Erogante & " - IDProspetto:" & IDProspetto & " - Parametri:" & Parametri, "clsProspettiContabili")
        End Try
    End Sub

End Class
