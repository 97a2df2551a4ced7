Imports System.IO
Imports ClosedXML.Excel
Imports Xunit

' Tipologia 3: frmMainXLSEsegui imports a sheet of employees with a saved schema (Z_TabPersonaliEx): it removes
' and creates each employee (DE_/IN_Percipiente), writes the registry fields (T_CampiDP), the other DP values
' (Z_TestiDP_Per) and the address (UP_IndirizziMigraDipendente), and logs what it did.
Public Class ImportazioneTests

    ''' <summary>
    ''' Each schema row pairs a sheet header (Descri) with a DP code. The CODICE column, given DP
    ''' -1, carries the employee code, as the lookups by CodDipendente 1 and 2 show. Code 150, which
    ''' is not a registry field, is expected in Z_TestiDP_Per rather than Z_AnaDP.
    ''' </summary>
    <Fact>
    Public Sub Tipologia3_ImportaIlFoglioConLoSchemaSalvatoECreaIDipendenti()
        ' The registry columns' fields (T_CampiDP: 8 Cognome, 10 Codice fiscale) are db/'s.
        Esegui(CsLav, "INSERT INTO G_AnaErog (CodErogante, Rags) VALUES (183, 'DITTA IMPORT SRL')",
               "INSERT INTO Z_TabPersonaliEx (CodErogante, IDTab, Riga, Tito, Descri, DP) VALUES (183, 1, 1, 'SCHEMA PROVA', 'CODICE', -1)",
               "INSERT INTO Z_TabPersonaliEx (CodErogante, IDTab, Riga, Tito, Descri, DP) VALUES (183, 1, 2, 'SCHEMA PROVA', 'COGNOME', 8)",
               "INSERT INTO Z_TabPersonaliEx (CodErogante, IDTab, Riga, Tito, Descri, DP) VALUES (183, 1, 3, 'SCHEMA PROVA', 'CF', 10)",
               "INSERT INTO Z_TabPersonaliEx (CodErogante, IDTab, Riga, Tito, Descri, DP) VALUES (183, 1, 4, 'SCHEMA PROVA', 'MANSIONE', 150)")
        ' CreaUtente deletes before it inserts, so this user can be created again by another test.
        ' The fifth command-line value must be this user.
        CreaUtente(1803)
        Dim cartella As String = NuovaCartella()
        Using wb As New XLWorkbook()
            Dim ws = wb.Worksheets.Add("Dipendenti")
            ' InsertData writes the first array as row 1 and each further array as the row below
            ' it. The header texts are the same as the schema's Descri values.
            ws.Cell(1, 1).InsertData({New Object() {"CODICE", "COGNOME", "CF", "MANSIONE"},
                                      New Object() {1, "ROSSI", "RSSMRA80A01H501U", "ATTORE"},
                                      New Object() {2, "BIANCHI", "BNCNNA85B41H501X", "BALLERINA"}})
            wb.SaveAs(Path.Combine(cartella, "dipendenti.xlsx"))
        End Using

        Dim uscita As String = Lancia("3,ALAPAGPLUS,183,0,1803," & cartella & ",1.0", "ImportazioneTests.Importa")

        ' Dialoghi writes every dialog's text to the output, the import log included. So seeing
        ' employee 2's creation shows that the run reached the last data row.
        Assert.Contains("Importazione eseguita correttamente", uscita)
        Assert.Contains("CREAZIONE PERCIPIENTE 2", uscita)
        ' The schema maps DP 8 to Cogd and DP 10 to Cofi of Z_AnaDP for the row whose code
        ' matches.
        Assert.Equal("ROSSI", Leggi(CsLav, "SELECT Cogd FROM Z_AnaDP WHERE CodErogante = 183 AND CodDipendente = 1"))
        Assert.Equal("BNCNNA85B41H501X", Leggi(CsLav, "SELECT Cofi FROM Z_AnaDP WHERE CodErogante = 183 AND CodDipendente = 2"))
        Assert.Equal("BALLERINA", Leggi(CsLav, "SELECT ValoreDP FROM Z_TestiDP_Per WHERE CodErogante = 183 AND CodDipendente = 2 AND CodDP = 150"))
    End Sub

    ' The first employee's surname cell is empty: that field is left out and the import goes on with the next row.
    <Fact>
    Public Sub Tipologia3_UnaCellaVuotaNonFermaLImportazione()
        Esegui(CsLav, "INSERT INTO G_AnaErog (CodErogante, Rags) VALUES (189, 'DITTA CELLE SRL')",
               "INSERT INTO Z_TabPersonaliEx (CodErogante, IDTab, Riga, Tito, Descri, DP) VALUES (189, 1, 1, 'SCHEMA PROVA', 'CODICE', -1)",
               "INSERT INTO Z_TabPersonaliEx (CodErogante, IDTab, Riga, Tito, Descri, DP) VALUES (189, 1, 2, 'SCHEMA PROVA', 'COGNOME', 8)")
        CreaUtente(1809)
        Dim cartella As String = NuovaCartella()
        Using wb As New XLWorkbook()
            ' Nothing in the data array leaves the COGNOME cell of employee 1 empty.
            wb.Worksheets.Add("Dipendenti").Cell(1, 1).InsertData({New Object() {"CODICE", "COGNOME"}, New Object() {1, Nothing}, New Object() {2, "BIANCHI"}})
            wb.SaveAs(Path.Combine(cartella, "dipendenti.xlsx"))
        End Using

        Dim uscita As String = Lancia("3,ALAPAGPLUS,189,0,1809," & cartella & ",1.0", "ImportazioneTests.Importa")

        Assert.Contains("Importazione eseguita correttamente", uscita)
        Assert.Equal("BIANCHI", Leggi(CsLav, "SELECT Cogd FROM Z_AnaDP WHERE CodErogante = 189 AND CodDipendente = 2"))
    End Sub

    ''' <summary>
    ''' No schema rows are needed for the preview. foglio is what a file dialog gets, so the
    ''' button's dialog opens this sheet.
    ''' </summary>
    <Fact>
    Public Sub Tipologia3_LAnteprimaHaPerIntestazioneLeColonneDelFoglio()
        CreaUtente(1803)
        Dim cartella As String = NuovaCartella()
        Using wb As New XLWorkbook()
            wb.Worksheets.Add("Dipendenti").Cell(1, 1).InsertData({New Object() {"CODICE", "COGNOME", "CF"}, New Object() {1, "ROSSI", "RSSMRA80A01H501U"}})
            wb.SaveAs(Path.Combine(cartella, "dipendenti.xlsx"))
        End Using

        ' foglio becomes AGIB_FILE. Dialoghi types it into the file dialog's name box and presses
        ' its accept button.
        Dim uscita As String = Lancia("3,ALAPAGPLUS,183,0,1803," & cartella & ",1.0", "ImportazioneTests.Anteprima", foglio:=Path.Combine(cartella, "dipendenti.xlsx"))

        ' Grid2 is expected to have one fixed row and one column before the sheet's columns. That
        ' column is empty in the header row and holds 1 in the first data row.
        Assert.Contains("RIGA 0 (fisse 1): |CODICE|COGNOME|CF", uscita)
        Assert.Contains("RIGA 1 (fisse 1): 1|1|ROSSI|RSSMRA80A01H501U", uscita)
    End Sub

    ' The user picks the sheet with "...": the preview shows its first rows.
    Public Shared Sub Anteprima(ByVal f As Form)
        ' PerformClick runs the handler at once. The modal file dialog is closed by the Dialoghi
        ' timer inside its own loop, so the grid is already filled when the click returns.
        f.Trova(Of Button)("btnSelezionePercorso").PerformClick()
        Dim g As C1.Win.C1FlexGrid.C1FlexGrid = f.Trova(Of C1.Win.C1FlexGrid.C1FlexGrid)("Grid2")
        For r As Integer = 0 To 1
            Console.WriteLine("RIGA " & r & " (fisse " & g.Rows.Fixed & "): " & String.Join("|", From c As Integer In Enumerable.Range(0, g.Cols.Count) Select g(r, c)))
        Next
    End Sub

    ' The user picks the sheet, loads schema 1 and presses Importa.
    Public Shared Sub Importa(ByVal f As Form)
        ' Typing the path into the box skips the file dialog.
        f.Trova(Of TextBox)("txtPercorso").Text = Path.Combine(CStr(Globale("PercorsoEsportazione")), "dipendenti.xlsx")
        f.Trova(Of TextBox)("txtCodiceSchema").Text = "1"
        ' The schema code must be in txtCodiceSchema before cmd_4 loads it, and cmd_4 must come
        ' before cmd_1 so the import runs with that schema.
        Premi(f.Trova(Of Control)("cmd_4"))
        Premi(f.Trova(Of Control)("cmd_1"))
    End Sub

End Class
