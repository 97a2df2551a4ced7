Imports System.Data.SqlClient
Imports QUARETROUtility.Utilità

Public Class clsCentriCosto
    ''' <summary>
    ''' The open reader from the constructor. TrovaCentro drains it into dtCentri on its first call.
    ''' If a caller reads rows through CentriCosto first, TrovaCentro loads only the rows that
    ''' remain.
    ''' </summary>
    Dim rs As SqlDataReader
    Dim dtCentri As DataTable
    Dim m_min As Integer
    Dim m_max As Integer
    Property CentriCosto() As SqlDataReader
        Get
            CentriCosto = rs
        End Get
        Set(value As SqlDataReader)
            rs = value
        End Set
    End Property
    Property MinCent() As Integer
        Get
            MinCent = m_min
        End Get
        Set(value As Integer)
            m_min = value
        End Set
    End Property
    Property MaxCent() As Integer
        Get
            MaxCent = m_max
        End Get
        Set(value As Integer)
            m_max = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the Decc of the first centre whose IDCent matches. A null Decc gives an empty
    ''' string, no match gives "non definito", and an exception gives an empty string.
    ''' </summary>
    Public Function TrovaCentro(IDCentro As Integer) As String
        Dim rsCentri() As DataRow

        TrovaCentro = ""
        Try
            ' The rows are read from the reader at the first lookup.
            If dtCentri Is Nothing Then
                dtCentri = New DataTable
                dtCentri.Load(rs)
            End If
            ' This Select is an in-memory filter over the cached rows, so no database query runs
            ' after the first lookup.
            rsCentri = dtCentri.Select("IDCent = " & IDCentro)
            If rsCentri.Count > 0 Then
                TrovaCentro = Nz(rsCentri(0).Item("Decc"), "", True)
            Else
                TrovaCentro = "non definito"
            End If

        Catch ex As Exception
            RegistraErrore("TrovaCentro - IDCentro:" & IDCentro, "clsCentriCosto")
        End Try
    End Function

    ''' <summary>
    ''' First sets MinCent and MaxCent, which are 0 when there are no rows, then opens the reader.
    ''' For example, Erogante 3 with IDCentro 7 runs "SELECT * FROM z_TabCentriCosto WHERE
    ''' CodErogante=3 AND IDCent = 7".
    ''' </summary>
    Sub New(ByVal Erogante As Integer, Optional ByVal IDCentro As Integer = -1, Optional ByVal Parametri As String = "")
        Dim Sql As String

        Try
            Dim rsAP As SqlDataReader = Nothing

            EseguiSQLRS("SELECT min(idcent) as minimo, max(idcent) as massimo FROM z_TabCentriCosto WHERE CodErogante = " & Erogante, rsAP, GlobEro.CreateCommand)
            If rsAP.Read Then
                m_min = Nz(rsAP.Item("minimo"), 0, True)
                m_max = Nz(rsAP.Item("massimo"), 0, True)
            End If
            ' Closed before the main query, because both queries use commands from the same
            ' GlobEro connection.
            rsAP.Close()

            Sql = "SELECT * FROM z_TabCentriCosto WHERE CodErogante=" & Erogante
            If IDCentro <> -1 Then
                Sql = Sql & " AND IDCent = " & IDCentro
            End If
            If Parametri <> "" Then
                ' Parametri is appended as raw SQL after AND, so it must be a complete, valid
                ' condition.
                Sql = Sql & " AND " & Parametri
            End If
            EseguiSQLRS(Sql, rs, GlobEro.CreateCommand)
        Catch ex As Exception
            ' The error is only logged, so MinCent, MaxCent and rs keep whatever was set before
            ' the failure.
            RegistraErrore("clsCentriCosto NEW - Erogante:" & Erogante & " - IDCentro:" & IDCentro & " - Parametri:" & Parametri, "clsCentriCosto")
        End Try

    End Sub
End Class
