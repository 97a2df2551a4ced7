' Loads the rows of one personalised tabulato, chosen by Erogante and IDTab, from Z_TabPersonaliEx
' into L_TabPers ordered by Riga. Each row is copied into a structure; Nz maps null numbers to 0,
' null text to "" and a null Preferito to False, and text is trimmed.
Imports APWUtility
Imports APWUtility.Utilità
Imports RenvoLin.VariabiliGlobali
Imports RenvoLin.GestioneEventi


Public Class cls_TabulatiPersonalizzati

    Public Structure T_TabulatiPersonalizzati
        Dim CodErogante As Integer
        Dim IDTab As Integer
        Dim Riga As Integer
        Dim Tito As String
        Dim Descri As String
        Dim DP As Integer
        Dim Conto As String
        Dim DaAv As String
        Dim Tipo As Integer
        Dim Preferito As Boolean
        Dim Ordine As Integer
    End Structure

    Public L_TabPers As New List(Of T_TabulatiPersonalizzati)

    Public Sub CaricaDati(ByVal CodErogante As Integer, ByVal IDTab As Integer)
        ' ThisTP is a structure, so each Add stores a copy. Every field is reassigned on each row,
        ' so no value carries over from the previous one.
        Dim ThisTP As T_TabulatiPersonalizzati
        Dim SqlDR As SqlClient.SqlDataReader = Nothing

        Try

            Dim sSQL As String
            sSQL = "SELECT * FROM Z_TabPersonaliEx " & _
                    " WHERE CodErogante = " & CodErogante & " AND IDTab = " & IDTab & _
                   " ORDER BY Riga"

            L_TabPers.Clear()
            EseguiSQLRS(sSQL, SqlDR, GlobEro.CreateCommand)
            Do While SqlDR.Read
                ' CodErogante and IDTab are read without Nz because the WHERE equality already
                ' excludes nulls in those columns.
                ThisTP.CodErogante = SqlDR("CodErogante")
                ThisTP.IDTab = SqlDR("IDTab")
                ThisTP.Riga = Nz(SqlDR("Riga"), 0, True)
                ThisTP.Tito = Trim(Nz(SqlDR("Tito"), "", True))
                ThisTP.Descri = Trim(Nz(SqlDR("Descri"), "", True))
                ThisTP.DP = Nz(SqlDR("DP"), 0, True)
                ThisTP.Conto = Trim(Nz(SqlDR("Conto"), "", True))
                ThisTP.DaAv = Trim(Nz(SqlDR("DaAv"), "", True))
                ThisTP.Tipo = Nz(SqlDR("Tipo"), 0, True)
                ThisTP.Preferito = Nz(SqlDR("Preferito"), False, True)
                ThisTP.Ordine = Nz(SqlDR("Ordine"), 0, True)

                L_TabPers.Add(ThisTP)
            Loop

        Catch ex As Exception
            ' Errors are collected in ListaErrori, not thrown, and the list may hold only part of
            ' the rows.
            ListaErrori.Add(ex.Message & " in CaricaDati of cls_TabulatiPersonalizzati")
        Finally
            If SqlDR IsNot Nothing Then SqlDR.Close()
        End Try

    End Sub

    
End Class
