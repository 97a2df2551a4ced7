' Loads Z_TabCIG rows into L_TabCIG as T_TabCIG values ordered by IDCIG, optionally limited to one
' erogante. Each call replaces the previous contents, and errors go to ListaErrori rather than out
' of the method.
Imports QUARETROUtility

Public Class cls_TabCIG
    Public L_TabCIG As New List(Of T_TabCIG)

    Public Sub CaricaDati(Optional CodErogante As Integer = 0)
        Dim Record As T_TabCIG
        Dim LocDBRead As SqlClient.SqlDataReader = Nothing

        Try
            Dim SQL As String = "SELECT * FROM Z_TabCIG "

            ' Zero or a negative CodErogante adds no WHERE clause, so the rows of every erogante
            ' load. With 5 the text becomes SELECT * FROM Z_TabCIG WHERE CodErogante = 5 ORDER BY
            ' IDCIG.
            If CodErogante > 0 Then SQL = SQL & "WHERE CodErogante = " & CodErogante
            SQL = SQL & " ORDER BY IDCIG"

            L_TabCIG.Clear()

            EseguiSQLRS(SQL, LocDBRead, GlobEro.CreateCommand)

            ' Record is a structure, so Add stores a copy and reusing the one variable is fine.
            ' Every field is reassigned on each row, so no value carries over from the previous
            ' row.
            Do While LocDBRead.Read
                Record.CodErogante = LocDBRead("CodErogante")
                Record.IDCIG = LocDBRead("IDCIG")
                Record.Codice = Nz(LocDBRead("Codice"), "", True)
                Record.Autorizzazione = Nz(LocDBRead("Autorizzazione"), "", True)
                Record.DP = Nz(LocDBRead("DP"), 0, True)
                Record.NoTicket = Nz(LocDBRead("NoTicket"), 0, True)
                Record.CIGCong = Nz(LocDBRead("CIGCong"), 0, True)
                Record.CtrAdd = Nz(LocDBRead("CtrAdd"), 0, True)
                Record.PeriodoDal = Nz(LocDBRead("PeriodoDal"), "", True)
                Record.PeriodoAl = Nz(LocDBRead("PeriodoAl"), "", True)
                Record.DataAutorizzazione = Nz(LocDBRead("DataAutorizzazione"), "", True)
                Record.CodCausUniemens = Nz(LocDBRead("CodCausUniemens"), "", True)
                Record.CodCausAdd = Nz(LocDBRead("CodCausAdd"), "", True)

                L_TabCIG.Add(Record)
            Loop

        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaDati of cls_TabCIG")
        Finally
            ' The reader is closed here whether or not loading failed, and only when EseguiSQLRS
            ' handed one back.
            If LocDBRead IsNot Nothing Then LocDBRead.Close()
        End Try
    End Sub

    Public Structure T_TabCIG
        Public CodErogante As Integer
        Public IDCIG As Integer
        Public Codice As String
        Public Autorizzazione As String
        Public DP As Integer
        Public NoTicket As Integer
        Public CIGCong As Double
        Public CtrAdd As Double
        Public PeriodoDal As String
        Public PeriodoAl As String
        Public DataAutorizzazione As String
        Public CodCausUniemens As String
        Public CodCausAdd As String
    End Structure
End Class
