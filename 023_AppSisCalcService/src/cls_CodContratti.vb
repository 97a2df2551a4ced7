''' <summary>
''' Reads every row of T_TabCodContratti, ordered by IDRiga, into L_CodContratti, which the
''' constructor creates and each CaricaDati call clears before refilling. One T_CodContratti is
''' built per row and copied into the list. On any exception, the message, tagged with the method
''' and class name, goes to Costanti_VarGlob.ListaErrori, and the reader is still closed in Finally.
''' </summary>
Public Class cls_CodContratti
    'STRUTTURA "T_CodContratti" DEVE DEVE DEVE RISPECCHIARE QUELLA DI "T_TabCodContratti".
    Public Structure T_CodContratti
        Dim IDRiga As Integer
        Dim Settore As String
        Dim Codice As String
        Dim Descrizione As String
        Dim SettoreCNEL As String
        Dim CodiceCNEL As String
        Dim Riferimenti As String
        Dim AttivazioneCodiceInps As String
        Dim VersUltimaVariazione As String
    End Structure

    Public L_CodContratti As List(Of T_CodContratti)

    Public Sub New()
        L_CodContratti = New List(Of T_CodContratti)
    End Sub

    Public Sub CaricaDati()
        Dim Tmp As T_CodContratti
        Dim rsTB1 As SqlClient.SqlDataReader = Nothing

        Try
            Dim StrSQL As String
            StrSQL = "SELECT * FROM T_TabCodContratti ORDER BY IDRiga"
            L_CodContratti.Clear()
            mdlUtilDatabase.EseguiSQLRS(StrSQL, rsTB1, GlobGen.CreateCommand())

            Do While (rsTB1.Read())
                ' IDRiga is assigned without Nz, so a value that cannot become an Integer raises
                ' an exception that ends the load, leaving only the rows already added.
                Tmp.IDRiga = rsTB1("IDRiga")
                ' Unlike cls_CampiDP, these text values are not trimmed, so trailing spaces stored
                ' in the table reach the list.
                Tmp.Settore = APWUtility.Utilità.Nz(rsTB1("Settore"), "", True)
                Tmp.Codice = APWUtility.Utilità.Nz(rsTB1("Codice"), "", True)
                Tmp.Descrizione = APWUtility.Utilità.Nz(rsTB1("Descrizione"), "", True)
                Tmp.SettoreCNEL = APWUtility.Utilità.Nz(rsTB1("SettoreCNEL"), "", True)
                Tmp.CodiceCNEL = APWUtility.Utilità.Nz(rsTB1("CodiceCNEL"), "", True)
                Tmp.Riferimenti = APWUtility.Utilità.Nz(rsTB1("Riferimenti"), "", True)
                Tmp.AttivazioneCodiceInps = APWUtility.Utilità.Nz(rsTB1("AttivazioneCodiceInps"), "", True)
                Tmp.VersUltimaVariazione = APWUtility.Utilità.Nz(rsTB1("VersUltimaVariazione"), "", True)

                L_CodContratti.Add(Tmp)
            Loop
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CaricaDati of cls_CodContratti")
        Finally
            If rsTB1 IsNot Nothing Then rsTB1.Close()
        End Try
    End Sub

End Class
