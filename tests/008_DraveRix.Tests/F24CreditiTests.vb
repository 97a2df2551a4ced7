Imports System.Globalization
Imports System.Threading
Imports C1.Win.FlexGrid
Imports DraveRix
Imports FeniceUCCore
Imports TestSupport
Imports Xunit

''' <summary>
''' The F24 credits (020 Funzione 25, frmF24Crediti), the duplication schemas (Funzione 27, frmDuplicheAutoEdita)
''' and the work-sheet import (Funzione 24, clsImportaExcelLavorazione), opened as 020 opens them. Grid cells are
''' written as a user's edit ends: on the selected cell. Message boxes are answered with their first button.
''' </summary>
Public Class F24CreditiTests

    ''' <summary>
    ''' csGen takes the municipality and combo-list seeds. csLav takes the credits, the schemas and
    ''' the employees.
    ''' </summary>
    Private ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
    ''' <summary>
    ''' A new instance is built for every test, so Messaggi only holds the boxes of the current
    ''' test.
    ''' </summary>
    Private ReadOnly Messaggi As New List(Of String)
    ''' <summary>
    ''' The timer is shared, but it ticks only while a test has started it. Tests that expect no box
    ''' leave it stopped.
    ''' </summary>
    Private ReadOnly Risposte As New System.Windows.Forms.Timer With {.Interval = 100}

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        ' Answered boxes are tracked in Fatti rather than by Tag, and only frmMsgBox is handled.
        Dim Fatti As New HashSet(Of Form)
        AddHandler Risposte.Tick, Sub()
                                      ' ToList takes a snapshot, because pressing a button closes
                                      ' a box and changes OpenForms.
                                      For Each m In Application.OpenForms.OfType(Of frmMsgBox).Where(Function(x) x.Visible AndAlso Not Fatti.Contains(x)).ToList
                                          Fatti.Add(m)
                                          Messaggi.Add(Trova(Of TextBox)(m, "txMex").Text)
                                          ' The press is posted with BeginInvoke so it runs after
                                          ' this tick handler returns.
                                          m.BeginInvoke(Sub() Premi(Trova(Of Control)(m, "cmd_1")))
                                      Next
                                  End Sub
    End Sub

    Private Shared Function Griglia(ByVal f As Form, ByVal Nome As String) As C1FlexGrid
        ' Each named container holds its own FlexGrid called Grid1.
        Return Trova(Of C1FlexGrid)(Trova(Of Control)(f, Nome), "Grid1")
    End Function

    Private Shared Sub Scrivi(ByVal g As C1FlexGrid, ByVal Riga As Integer, ByVal Colonna As Integer, ByVal Valore As Object)
        ' The target cell is selected first, so handlers that read the selected cell's text
        ' through Clip see the value just written.
        g.Select(Riga, Colonna)
        g(Riga, Colonna) = Valore
    End Sub

    Private Shared Sub Tasto(ByVal f As Form, ByVal Pulsante As String)
        ' These buttons hold their clickable control, named cmd, inside the named container.
        Premi(Trova(Of Control)(Trova(Of Control)(f, Pulsante), "cmd"))
    End Sub

    Private Shared Sub Pulsantiera(ByVal f As Form, ByVal Tasto As String)
        Premi(Trova(Of Control)(Trova(Of Control)(f, "Pulsantiera"), Tasto))
    End Sub

    ''' <summary>Opens the credits of the employer, adds each credit (section, amount, municipality code if any), saves (Conferme times), closes.</summary>
    Private Sub AggiungiCrediti(ByVal CodErogante As Integer, ByVal Conferme As Integer, ParamArray Crediti() As (Sezione As String, Importo As Double, Comune As String))
        ' The Shown handler is attached before Init, so it is in place when the form first
        ' appears. It ends by pressing cmd_2, which closes the form.
        Using f As New frmF24Crediti
            AddHandler f.Shown, Sub()
                                    Dim g = Griglia(f, "GridCrediti")
                                    For Each c In Crediti
                                        Tasto(f, "btnCreditiAggiungi")
                                        ' Each Aggiungi adds a row at the bottom, so Rows.Count -
                                        ' 1 is the new row. Column 6 takes the section, column 9
                                        ' the amount and column 8 the municipality.
                                        Scrivi(g, g.Rows.Count - 1, 6, c.Sezione)
                                        Scrivi(g, g.Rows.Count - 1, 9, c.Importo)
                                        If c.Comune IsNot Nothing Then Scrivi(g, g.Rows.Count - 1, 8, c.Comune)
                                    Next
                                    ' Conferme sets how many times cmd_1 is pressed before cmd_2.
                                    For i = 1 To Conferme
                                        Pulsantiera(f, "cmd_1")
                                    Next
                                    Pulsantiera(f, "cmd_2")
                                End Sub
            f.Init(CodErogante, csLav, csGen, True)
        End Using
    End Sub

    ' The section chosen gives the tribute code (read from the edited cell's text, Clip); a municipality code is
    ' written back in capitals.
    <Fact>
    Public Sub Funz25_SenzaCrediti_AggiungeESalvaDueCrediti()
        ' The municipality is seeded in the general catalog. It is typed below in lower case and
        ' checked in capitals.
        Esegui(csGen, "INSERT INTO CO_Anagrafica (Codice, Comune) VALUES ('H501', 'ROMA')")

        ' Employer 86 has no credits yet, so the two new credits must be the only rows afterwards.
        AggiungiCrediti(86, 1, ("1 - Erario", 250.5, Nothing), ("3 - Enti Locali", 100, "h501"))

        Assert.Equal(2, CInt(Leggi(csLav, "SELECT COUNT(*) FROM G_CreditiF24 WHERE CodErogante = 86")))
        Assert.Equal("1627", CStr(Leggi(csLav, "SELECT CodTributo FROM G_CreditiF24 WHERE CodErogante = 86 AND Sezione = '1 - Erario' AND Importo = 250.5")))
        Assert.Equal("1671 H501", CStr(Leggi(csLav, "SELECT CodTributo + ' ' + CodRegCom FROM G_CreditiF24 WHERE CodErogante = 86 AND Sezione = '3 - Enti Locali' AND Importo = 100")))
    End Sub

    ' The grid's two header rows go above the stored credit, which is saved again as it was.
    <Fact>
    Public Sub Funz25_ConUnCredito_LoRisalvaComEra()
        Esegui(csLav, "INSERT INTO G_CreditiF24 (CodErogante, ID, Sezione, CodTributo, CodRegCom, Importo, Periodo, Recupero, IDCredito) VALUES " &
               "(87, '11111111-1111-1111-1111-111111111111', '1 - Erario', '1627', '', 500, '202501', 0, '11111111-1111-1111-1111-111111111111')")

        ' The count after saving is 2: the stored credit plus the one added, with the stored
        ' credit neither lost nor duplicated.
        AggiungiCrediti(87, 1, ("2 - Regione", 80, Nothing))

        Assert.Equal(2, CInt(Leggi(csLav, "SELECT COUNT(*) FROM G_CreditiF24 WHERE CodErogante = 87")))
        ' Section, tribute code and period of the stored credit must come back unchanged after
        ' being saved again.
        Assert.Equal("1 - Erario 1627 202501", CStr(Leggi(csLav, "SELECT Sezione + ' ' + CodTributo + ' ' + Periodo FROM G_CreditiF24 WHERE CodErogante = 87 AND Importo = 500")))
    End Sub

    ' A second Conferma in the same window keeps the credits the first one stored.
    <Fact>
    Public Sub Funz25_DueConferme_TengonoOgniCredito()
        Esegui(csLav, "INSERT INTO G_CreditiF24 (CodErogante, ID, Sezione, CodTributo, CodRegCom, Importo, Periodo, Recupero, IDCredito) VALUES " &
               "(90, '22222222-2222-2222-2222-222222222222', '1 - Erario', '1627', '', 500, '202501', 0, '22222222-2222-2222-2222-222222222222')")

        AggiungiCrediti(90, 2, ("2 - Regione", 80, Nothing))

        ' Two Conferme, yet still 2 rows: the second save neither drops the stored credit nor
        ' duplicates the new one.
        Assert.Equal(2, CInt(Leggi(csLav, "SELECT COUNT(*) FROM G_CreditiF24 WHERE CodErogante = 90")))
    End Sub

    ' A value out of the table's range (Ausiliaria mese: 1 to 60) is refused on save; a right one is saved.
    <Fact>
    Public Sub Funz27_SceltoLoSchema_RifiutaFuoriIntervalloESalvaIlGiusto()
        Esegui(csLav, "INSERT INTO Z_TabDupliche (CodErogante, ID, Versione, Descrizione) VALUES (88, 1, 'V1', 'MENSILE')")
        ' Schema 1 of employer 88 has a single row: table 1 with D1 '1' and A1 '10'.
        Esegui(csLav, "INSERT INTO Z_TabDuplicheDett (CodErogante, ID, Nuri, Tabella, D1, A1, No, Protette) VALUES (88, 1, 1, 1, '1', '10', 0, 0)")
        Dim Salvati As New List(Of String)

        ' The timer is started because the out-of-range value raises a box that must be answered.
        Risposte.Start()
        Using f As New frmDuplicheAutoEdita
            AddHandler f.Shown, Sub()
                                    ' Setting Valore to "1" picks schema 1 and loads its rows into
                                    ' the grid.
                                    Trova(Of ucComboBox)(f, "cmbVersioneSchema").Valore = "1"
                                    Dim g = Griglia(f, "GridDuplicheDett")
                                    g.Select(1, 9)
                                    ' OnClick is protected, so reflection invokes it on the grid
                                    ' as a mouse click on cell (1, 9) would.
                                    GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {EventArgs.Empty})
                                    ' 99 lies above 60, so the first save is refused and A1 stays
                                    ' '10'. 20 is inside the range, so the second save stores it.
                                    ' Salvati reads the stored value after each Conferma.
                                    For Each A1 In {"99", "20"}
                                        Scrivi(g, 1, 9, A1)
                                        Pulsantiera(f, "cmd_1")
                                        Salvati.Add(CStr(Leggi(csLav, "SELECT A1 FROM Z_TabDuplicheDett WHERE CodErogante = 88 AND ID = 1 AND Nuri = 1")))
                                    Next
                                    Pulsantiera(f, "cmd_2")
                                End Sub
            f.Init(88, csLav, csGen, True)
        End Using
        Risposte.Stop()

        ' '10' is expected first, which shows the refused value did not reach the table.
        Assert.Equal({"10", "20"}, Salvati.ToArray)
        Assert.Contains(Messaggi, Function(m) m.StartsWith("Impossibile salvare"))
    End Sub

    ' A contracts row (Tabella 14): its range is read from the contracts of the general catalog passed in (here on a
    ' server of its own, as the stand-in finds a table of any catalog on one server), so a code in it is saved.
    <Fact>
    Public Sub Funz27_Contratti_IntervalloDalCatalogoGenerale()
        Esegui(csLav, "INSERT INTO Z_TabDupliche (CodErogante, ID, Versione, Descrizione) VALUES (96, 1, 'V1', 'MENSILE')")
        ' Tabella 14 makes the range for this row come from the contracts table.
        Esegui(csLav, "INSERT INTO Z_TabDuplicheDett (CodErogante, ID, Nuri, Tabella, D1, A1, No, Protette) VALUES (96, 1, 1, 14, '1', '10', 0, 0)")

        Risposte.Start()
        ' Gen is a second server disposed at End Using, together with the form.
        Using Gen As SqlStandIn = SqlStandIn.Start(), f As New frmDuplicheAutoEdita
            ' Contracts 1 and 30 are seeded, and the 25 written below lies between them.
            Esegui(Gen.ConnectionString("APWGEN"), "INSERT INTO T_TabContratti (Codice, Descrizione) VALUES (1, 'COMMERCIO'), (30, 'METALMECCANICI')")
            AddHandler f.Shown, Sub()
                                    Trova(Of ucComboBox)(f, "cmbVersioneSchema").Valore = "1"
                                    Dim g = Griglia(f, "GridDuplicheDett")
                                    g.Select(1, 9)
                                    GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {EventArgs.Empty})
                                    Scrivi(g, 1, 9, "25")
                                    Pulsantiera(f, "cmd_1")
                                    Pulsantiera(f, "cmd_2")
                                End Sub
            ' The contracts catalog is Gen's APWGEN, while csLav stays on the main server. The
            ' save can pass only if the range is read from the catalog given to Init.
            f.Init(96, csLav, Gen.ConnectionString("APWGEN"), True)
        End Using
        Risposte.Stop()

        Assert.Equal("25", CStr(Leggi(csLav, "SELECT A1 FROM Z_TabDuplicheDett WHERE CodErogante = 96 AND ID = 1 AND Nuri = 1")))
    End Sub

    ' A row inserted from the grid's menu, saved twice in the same window: the schema keeps both rows.
    <Fact>
    Public Sub Funz27_DueConferme_TengonoOgniRiga()
        Esegui(csLav, "INSERT INTO Z_TabDupliche (CodErogante, ID, Versione, Descrizione) VALUES (91, 1, 'V1', 'MENSILE')")
        Esegui(csLav, "INSERT INTO Z_TabDuplicheDett (CodErogante, ID, Nuri, Tabella, D1, A1, No, Protette) VALUES (91, 1, 1, 1, '1', '10', 0, 0)")

        Using f As New frmDuplicheAutoEdita
            AddHandler f.Shown, Sub()
                                    Trova(Of ucComboBox)(f, "cmbVersioneSchema").Valore = "1"
                                    Dim g = Griglia(f, "GridDuplicheDett")
                                    ' The menu item inserts a row, and Rows.Count - 1 is then
                                    ' taken as that new row. Its column 7, Tabella, is set to 2.
                                    g.ContextMenuStrip.Items("InserisciRigaToolStripMenuItem1").PerformClick()
                                    Scrivi(g, g.Rows.Count - 1, 7, 2)
                                    Pulsantiera(f, "cmd_1")
                                    Pulsantiera(f, "cmd_1")
                                    Pulsantiera(f, "cmd_2")
                                End Sub
            f.Init(91, csLav, csGen, True)
        End Using

        ' Tabella 1 is the stored row and Tabella 2 the inserted one. A count of 2 shows the
        ' second Conferma kept both.
        Assert.Equal(2, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_TabDuplicheDett WHERE CodErogante = 91 AND Tabella IN (1, 2)")))
    End Sub

    ' Row 1 copied and pasted twice, then saved: the stored rows stay and two new ones follow them.
    <Fact>
    Public Sub Funz27_CopiaEIncollaDueVolte_AggiungeDueRighe()
        Esegui(csLav, "INSERT INTO Z_TabDupliche (CodErogante, ID, Versione, Descrizione) VALUES (95, 1, 'V1', 'MENSILE')")
        ' The schema starts with two rows: Nuri 1 (Tabella 1) and Nuri 2 (Tabella 2).
        Esegui(csLav, "INSERT INTO Z_TabDuplicheDett (CodErogante, ID, Nuri, Tabella, D1, A1, No, Protette) VALUES (95, 1, 1, 1, '1', '10', 0, 0), (95, 1, 2, 2, '1', '10', 0, 0)")

        Risposte.Start()
        Using f As New frmDuplicheAutoEdita
            AddHandler f.Shown, Sub()
                                    Trova(Of ucComboBox)(f, "cmbVersioneSchema").Valore = "1"
                                    Dim g = Griglia(f, "GridDuplicheDett")
                                    ' Row 1 is selected before Copia, so the row pasted twice is
                                    ' the Tabella 1 row.
                                    g.Select(1, 7)
                                    g.ContextMenuStrip.Items("CopiaToolStripMenuItem1").PerformClick()
                                    g.ContextMenuStrip.Items("IncollaToolStripMenuItem1").PerformClick()
                                    g.ContextMenuStrip.Items("IncollaToolStripMenuItem1").PerformClick()
                                    Pulsantiera(f, "cmd_1")
                                    Pulsantiera(f, "cmd_2")
                                End Sub
            f.Init(95, csLav, csGen, True)
        End Using
        Risposte.Stop()

        Assert.Equal(4, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_TabDuplicheDett WHERE CodErogante = 95 AND ID = 1")))
        ' Four rows in all. Three have Tabella 1, with Nuri 1, 3 and 4, so the two pasted copies
        ' are numbered after the existing Nuri 2.
        Assert.Equal(3, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_TabDuplicheDett WHERE CodErogante = 95 AND ID = 1 AND Tabella = 1 AND Nuri IN (1, 3, 4)")))
    End Sub

    ' The table is chosen by its name in the Tabella column's list: Conferma stores its code.
    <Fact>
    Public Sub Funz27_TabellaSceltaPerNome_SalvaIlCodice()
        ' The Tabella column's list gets its names from these entries, mapping 1 to 'AUSILIARIA
        ' MESE' and 2 to 'IRE'.
        Esegui(csGen, "INSERT INTO T_VociComboBox (Oggetto, Valore, Descrizione) VALUES ('cmbTabellaDuplicazione', '1', 'AUSILIARIA MESE'), ('cmbTabellaDuplicazione', '2', 'IRE')")
        Esegui(csLav, "INSERT INTO Z_TabDupliche (CodErogante, ID, Versione, Descrizione) VALUES (93, 1, 'V1', 'MENSILE')")
        Esegui(csLav, "INSERT INTO Z_TabDuplicheDett (CodErogante, ID, Nuri, Tabella, D1, A1, No, Protette) VALUES (93, 1, 1, 1, '1', '10', 0, 0)")

        Using f As New frmDuplicheAutoEdita
            AddHandler f.Shown, Sub()
                                    Trova(Of ucComboBox)(f, "cmbVersioneSchema").Valore = "1"
                                    Dim g = Griglia(f, "GridDuplicheDett")
                                    ' The editor on column 7 is opened, given the text "IRE" and
                                    ' closed, as a user's edit ends. Saving must then store the
                                    ' code 2, not the name.
                                    g.StartEditing(1, 7)
                                    g.Editor.Text = "IRE"
                                    g.FinishEditing()
                                    Pulsantiera(f, "cmd_1")
                                    Pulsantiera(f, "cmd_2")
                                End Sub
            f.Init(93, csLav, csGen, True)
        End Using

        Assert.Equal(2, CInt(Leggi(csLav, "SELECT Tabella FROM Z_TabDuplicheDett WHERE CodErogante = 93 AND ID = 1 AND Nuri = 1")))
    End Sub

    ' F2, Alt+Down and Down, as a user opens the Tabella list and moves in it, on a row that is not the last (the keys as
    ' the grid gets them): the list opens and stays open on that row.
    <Fact>
    Public Sub Funz27_AltGiuSuUnaRigaNonUltima_ApreLaListaSuQuellaRiga()
        Esegui(csGen, "INSERT INTO T_VociComboBox (Oggetto, Valore, Descrizione) VALUES ('cmbTabellaDuplicazione', '1', 'AUSILIARIA MESE'), ('cmbTabellaDuplicazione', '2', 'IRE')")
        Esegui(csLav, "INSERT INTO Z_TabDupliche (CodErogante, ID, Versione, Descrizione) VALUES (94, 1, 'V1', 'MENSILE')")
        ' Two rows are seeded so that row 1 is not the grid's last row.
        Esegui(csLav, "INSERT INTO Z_TabDuplicheDett (CodErogante, ID, Nuri, Tabella, D1, A1, No, Protette) VALUES (94, 1, 1, 1, '1', '10', 0, 0), (94, 1, 2, 1, '1', '10', 0, 0)")
        Dim Aperta As Boolean, Riga As Integer

        Risposte.Start()
        Using f As New frmDuplicheAutoEdita
            AddHandler f.Shown, Sub()
                                    Trova(Of ucComboBox)(f, "cmbVersioneSchema").Valore = "1"
                                    Dim g = Griglia(f, "GridDuplicheDett")
                                    g.Select(1, 7)
                                    For Each k In {Keys.F2, Keys.Alt Or Keys.Down, Keys.Down}
                                        ' OnKeyDown is protected, so reflection sends each key to
                                        ' the grid's first child control. Alt and Down are
                                        ' combined into one key value.
                                        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g.Controls(0), {New KeyEventArgs(k)})
                                    Next
                                    ' Aperta holds only when the active editor is a combo box with
                                    ' its list dropped down. Riga still being 1 shows that Down
                                    ' moved within the list, not to the next grid row.
                                    Aperta = TypeOf g.Editor Is ComboBox AndAlso CType(g.Editor, ComboBox).DroppedDown
                                    Riga = g.Row
                                    ' The form is closed without saving, and the timer is running
                                    ' to answer any box this raises.
                                    Pulsantiera(f, "cmd_2")
                                End Sub
            f.Init(94, csLav, csGen, True)
        End Using
        Risposte.Stop()

        Assert.True(Aperta)
        Assert.Equal(1, Riga)
    End Sub

    ' Permanent contract: DP 8020 = days × the employee's hours a day (DP 374).
    <Fact>
    Public Sub Funz24_OreDelMeseDalleOreGiornaliereDelDipendente()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags) VALUES (89, 'GIALLI SRL')")
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (89, 1, 1, 'GIALLI', 'PAOLO', 'GLLPLA80A01H501X')")
        ' DP 373 is 7.5 and DP 374 is 6. The expected 120 is 20 × 6; the value 7.5 would have
        ' given 150.
        Esegui(csLav, "INSERT INTO Z_NumDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (89, 1, 373, 7.5), (89, 1, 374, 6)")
        ' A GUID-named file in the temp folder, so parallel or repeated runs do not collide.
        Dim File As String = IO.Path.Combine(IO.Path.GetTempPath(), "lavorazione-" & Guid.NewGuid.ToString("N") & ".xlsx")
        Using wb As New ClosedXML.Excel.XLWorkbook()
            Dim ws = wb.Worksheets.Add("Foglio1")
            ' The tax code in C7 matches the Cofi of employee 1, and G7 gives the contract type
            ' the test's comment calls permanent.
            ws.Cell("C7").Value = "GLLPLA80A01H501X"
            ws.Cell("G7").Value = "1 - Permanente"
            ws.Cell("AO7").Value = 20
            ws.Cell("AP7").Value = 55.5
            ws.Cell("AR7").Value = 20
            ws.Cell("AS7").Value = 20
            ' The workbook is written to disk before the import reads it, and Using disposes it
            ' before the import starts.
            wb.SaveAs(File)
        End Using

        Risposte.Start()
        ' The import runs with no form, on the test thread; its boxes are answered by the running
        ' timer.
        Call New clsImportaExcelLavorazione().ImportaLavorazione(89, csLav, csGen, 1, File)
        Risposte.Stop()

        ' Exactly one box may appear, and it must be the success message.
        Assert.Equal({"Importazione effettuata con successo"}, Messaggi.ToArray)
        ' The result is read from the month's variables as code 8020 for employee 1 of employer
        ' 89.
        Assert.Equal(120.0, CDbl(Leggi(csLav, "SELECT ValoreVM FROM Z_VarDP WHERE CodErogante = 89 AND CodDipendente = 1 AND CodVM = 8020")))
    End Sub

End Class
