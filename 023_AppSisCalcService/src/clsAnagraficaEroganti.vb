Imports System.Data.SqlClient
Imports QUARETROUtility.Utilità

Public Class clsAnagraficaEroganti
    ''' <summary>
    ''' Typed cache of the G_AnaErog rows. Init puts a primary key on its CodErogante column, and
    ''' estrai depends on that key because it looks rows up with Rows.Find.
    ''' </summary>
    Dim dtAE As AppEro4.G_AnaErogDataTable
    Dim m_Field As Object
    ''' <summary>
    ''' A table assigned through this setter needs a primary key on CodErogante for estrai to find
    ''' rows. Without the key, Rows.Find throws, and estrai logs the error and returns an empty
    ''' string.
    ''' </summary>
    Property dataTable() As DataTable
        Get
            dataTable = dtAE
        End Get
        Set(value As DataTable)
            dtAE = value
        End Set
    End Property
    ''' <summary>
    ''' Construction loads the data at once, so a new instance is ready for estrai without any
    ''' further call.
    ''' </summary>
    Sub New(Optional ByVal Erogante As Integer = 0, Optional ByVal Ordinamento As Integer = 0, Optional ByVal Parametri As String = "", Optional PeriodoStorico As String = "")
        Init(Erogante, Ordinamento, Parametri, PeriodoStorico)
    End Sub
    Private dbConnection As AppEro4TableAdapters.G_AnaErogTableAdapter
    Private dbConnectionLOC As AppEro4TableAdapters.G_AnaErogTableAdapter

    ''' <summary>
    ''' An Erogante of 0 loads every row, and any other value loads only the rows with that code.
    ''' Init can be called again to reload the cache, for example after aggiorna has changed the
    ''' database.
    ''' </summary>
    Sub Init(Optional ByVal Erogante As Integer = 0, Optional ByVal Ordinamento As Integer = 0, Optional ByVal Parametri As String = "", Optional PeriodoStorico As String = "")
        Dim sWhere As String = ""
        Try
            If PeriodoStorico <> "" Then
                dbConnection = New AppEro4TableAdapters.G_AnaErogTableAdapter
                dbConnection.Connection.ConnectionString = scGlobEro

            Else
                dbConnection = New AppEro4TableAdapters.G_AnaErogTableAdapter
                dbConnection.Connection.ConnectionString = scGlobEro
                dtAE = New AppEro4.G_AnaErogDataTable
            End If

            Select Case Erogante
                Case 0
                    dtAE = dbConnection.GetData
                Case Else
                    dtAE = dbConnection.GetDataByCodErog(Erogante)
            End Select
            sWhere = Parametri
            If PeriodoStorico <> "" Then
                If sWhere <> "" Then
                    sWhere = sWhere & " AND AnnoMese = " & PeriodoStorico
                Else
                    sWhere = "AnnoMese = " & PeriodoStorico
                End If
            End If

            Select Case Ordinamento
                Case 0

            End Select
            Dim pks(1) As DataColumn

            Dim pkColumn As DataColumn
            ' The CodErogante key lets estrai(campo, 12) fetch the row for code 12 directly
            ' instead of scanning the table.
            pkColumn = dtAE.Columns("CodErogante")
            pks(0) = pkColumn
            dtAE.PrimaryKey = pks


        Catch ex As Exception
            ' Errors are logged and not rethrown, so a failed load leaves dtAE as whatever was
            ' last assigned to it.
            RegistraErrore("clsAnagraficaEroganti NEW - Erogante:" & Erogante & " - Ordinamento:" & Ordinamento, "clsAnagraficaEroganti")
        End Try

    End Sub
    ''' <summary>
    ''' aggiorna writes one column straight to the database and does not touch dtAE. Values read
    ''' through estrai stay stale until Init runs again.
    ''' </summary>
    Sub aggiorna(ByVal campo As String, ByVal Erogante As Integer, ByVal valore As String)
        Try
            Dim sColonna As String
            Using qb As New SqlCommandBuilder()
                ' QuoteIdentifier wraps the column name in brackets, so a campo such as Ragione
                ' Sociale becomes [Ragione Sociale].
                sColonna = qb.QuoteIdentifier(campo)
            End Using
            ' The value always goes in as a string literal with its quotes doubled, so O'Neil
            ' becomes 'O''Neil'. A False result from EseguiSQL is turned into a DataException, so
            ' the caller sees the failure after the catch logs it and rethrows.
            If Not EseguiSQL("UPDATE G_AnaErog SET " & sColonna & " = '" & Replace(valore, "'", "''") & "' WHERE CodErogante = " & Erogante, GlobEro.CreateCommand, False) Then Throw New DataException("UPDATE G_AnaErog " & sColonna)
        Catch ex As Exception
            RegistraErrore("aggiorna - campo:" & campo & " - Erogante:" & Erogante & " - valore:" & valore, "clsAnagraficaEroganti")
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' estrai reads only the in-memory table. For example, "  ABC " comes back as "ABC". A missing
    ''' row or null field falls back to def, and an exception such as an unknown column name returns
    ''' an empty string.
    ''' </summary>
    Function estrai(ByVal campo As String, ByVal Erogante As Integer, Optional ByVal def As String = "") As String
        Dim ritorno As String = ""
        Dim rs As SqlDataReader
        Dim iFornite As Integer = 0
        Try
            Dim riga As DataRow = dtAE.Rows.Find(Erogante)
            ' A row that is not found yields Nothing. Nz then substitutes def, and the result is
            ' trimmed.
            ritorno = If(riga Is Nothing, Nothing, Nz(riga(campo), Nothing, True))
            ritorno = Trim(Nz(ritorno, def, True))

        Catch ex As Exception
            RegistraErrore("estrai - campo:" & campo & " - Erogante:" & Erogante & " - def:" & def, "clsAnagraficaEroganti")
        End Try
        Return ritorno
    End Function
End Class
