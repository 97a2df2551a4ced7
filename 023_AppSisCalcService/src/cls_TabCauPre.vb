' Loads the P_TabCauPre rows of one erogante into L_TabCauPre as T_TabCauPre values, ordered by
' Codi. The list is cleared first, so after a failed query it is empty or holds only the rows read
' before the error, which is logged in ListaErrori.
Imports QUARETROUtility

Public Class cls_TabCauPre
    Public L_TabCauPre As New List(Of T_TabCauPre)

    Public Sub CaricaDati(CodErogante As Integer)
        Dim Record As T_TabCauPre
        Dim LocDBRead As SqlClient.SqlDataReader = Nothing

        Try
            ' Unlike cls_TabCIG, the filter is always applied, so passing 0 selects only the rows
            ' stored with CodErogante 0.
            Dim SQL As String = "SELECT * FROM P_TabCauPre " _
                        & "WHERE CodErogante = " & CodErogante _
                        & " ORDER BY Codi"

            L_TabCauPre.Clear()

            EseguiSQLRS(SQL, LocDBRead, GlobEro.CreateCommand)

            Do While LocDBRead.Read
                ' CodErogante and Codi are assigned straight from the reader, while every other
                ' column passes through Nz with a fallback that matches the field type: empty
                ' string, 0 or False.
                Record.CodErogante = LocDBRead("CodErogante")
                Record.Codi = LocDBRead("Codi")
                Record.CodExt = Nz(LocDBRead("CodExt"), "", True)
                Record.Caus = Nz(LocDBRead("Caus"), "", True)
                Record.Vmor = Nz(LocDBRead("Vmor"), 0, True)
                Record.Vmgg = Nz(LocDBRead("Vmgg"), 0, True)
                Record.Cagg = Nz(LocDBRead("Cagg"), "", True)
                Record.Ope = Nz(LocDBRead("Ope"), "", True)
                Record.Blocco = Nz(LocDBRead("Blocco"), 0, True)
                Record.Stampa = Nz(LocDBRead("Stampa"), "", True)
                Record.Tipo = Nz(LocDBRead("Tipo"), "", True)
                Record.Evento = Nz(LocDBRead("Evento"), 0, True)
                Record.Sessantesimi = Nz(LocDBRead("Sessantesimi"), False, True)
                Record.Preferita = Nz(LocDBRead("Preferita"), 0, True)
                Record.TipoCopertura = Nz(LocDBRead("TipoCopertura"), "", True)

                Record.Lavorato = Nz(LocDBRead("Lavorato"), "", True)
                Record.PreferitaWEB = Nz(LocDBRead("PreferitaWEB"), 0, True)
                Record.EsportaExcel = Nz(LocDBRead("EsportaExcel"), 0, True)

                ' Record is a structure, so each Add stores its own copy. All fields, including
                ' Lavorato, PreferitaWEB and EsportaExcel, are rewritten for every row.
                L_TabCauPre.Add(Record)
            Loop

        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaDati of cls_TabCauPre")
        Finally
            ' Closing in Finally frees the reader even when a column read throws partway through a
            ' row.
            If LocDBRead IsNot Nothing Then LocDBRead.Close()
        End Try
    End Sub

    Public Structure T_TabCauPre
        Public CodErogante As Integer
        Public Codi As Integer
        Public CodExt As String
        Public Caus As String
        Public Vmor As Integer
        Public Vmgg As Integer
        Public Cagg As String
        Public Ope As String
        Public Blocco As Integer
        Public Stampa As String
        Public Tipo As String
        Public Evento As Integer
        Public Sessantesimi As Boolean
        Public Preferita As Integer
        Public TipoCopertura As String
        Public Lavorato As String
        Public PreferitaWEB As Integer
        Public EsportaExcel As Integer
    End Structure
End Class
