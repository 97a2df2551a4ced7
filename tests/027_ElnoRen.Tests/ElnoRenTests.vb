Imports System.Data.SqlClient
Imports System.IO
Imports ElnoRen
Imports TestSupport
Imports Xunit

' The controls as a host uses them: created on a form, given the host's connection (the SQL Server
' stand-in, catalogs from db/APWGEN and db/APWCORRENTE) and driven through their public members.
' Each test writes its own employer codes (8xx), so the tests share one stand-in.
Public Class ElnoRenTests

    ''' <summary>
    ''' csGen reaches the catalog with shared tables (users, towns, configuration, document types,
    ''' print rows); csLav reaches the one with employer and employee data.
    ''' </summary>
    Private ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")

    ' The users type Italian dates (dd/MM/yyyy), whatever the machine's locale.
    Public Sub New()
        ' The constructor runs for every test, so each test starts in the Italian culture. The
        ' day/month/year strings typed into cells and compared against stored values rely on it.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
    End Sub

    ''' <summary>
    ''' Opens a new connection for each statement, so each call is committed on its own.
    ''' </summary>
    Private Shared Sub Esegui(ByVal cs As String, ByVal sql As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when no row comes back.
    ''' </summary>
    Private Shared Function Leggi(ByVal cs As String, ByVal sql As String) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>The host's part: the control on a shown form.</summary>
    Private Shared Function SuForm(Of T As Control)(ByVal ctl As T) As Form
        ' Showing the form creates the control's handle and those of its children. DoEvents then
        ' lets queued load and layout messages run before the test reads them.
        Dim f As New Form With {.Width = 900, .Height = 500}
        f.Controls.Add(ctl)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Figlio(Of T As Control)(ByVal ctl As Control, ByVal nome As String) As T
        ' Searches the whole child tree and takes the first match; when nothing matches, indexing
        ' the empty array throws.
        Return DirectCast(ctl.Controls.Find(nome, True)(0), T)
    End Function

    ''' <summary>Closes the message boxes that a failing job shows (they would wait for a user), keeping their captions.</summary>
    Private Shared Function Messaggi(ByVal testi As List(Of String)) As Timer
        ' The timer starts enabled and ticks on the UI thread every 200 ms. It also ticks while a
        ' modal box pumps messages, so it can close the box and let the blocked call return.
        Dim t As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler t.Tick, Sub()
                               ' The list is copied before closing, since each Close removes a
                               ' form from OpenForms.
                               For Each m As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name = "MessageBoxForm").ToList
                                   testi.Add(m.Text)
                                   m.Close()
                               Next
                           End Sub
        Return t
    End Function

    <Fact>
    Public Sub cntComune_ElencaIComuni_ERestituisceCodiceProvinciaECap()
        Esegui(csGen, "INSERT INTO CO_Anagrafica (Codice, Comune, Provincia, CAP) VALUES ('Z801', 'BORGO PROVA', 'PV', '27100')")
        Dim ctl As New cntComune
        Using f As Form = SuForm(ctl)
            ctl.ParametriConnessione = csGen
            ctl.CaricaDati()
            ' The items are cast to DataRowView, so the combo is expected to be bound to rows that
            ' have a Comune column.
            Assert.Contains("BORGO PROVA", Figlio(Of ComboBox)(ctl, "cmbComune").Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Comune"))))

            ' Selecting by code alone must fill the name, code, province and postal code.
            ctl.ImpostaComune("Z801")

            Assert.Equal("BORGO PROVA", ctl.Comune)
            Assert.Equal("Z801", ctl.Coco)
            Assert.Equal("PV", ctl.Prov)
            Assert.Equal("27100", ctl.CAP)
        End Using
    End Sub

    <Fact>
    Public Sub cntCreaEroganti_ElencaICodiciLiberiNelRangeDellUtente()
        ' User 8271 may use employer codes 811 through 815.
        Esegui(csGen, "INSERT INTO A_Utenti (IDUtente, UserName, ErogAbilitatiDal, ErogAbilitatiAl) VALUES (8271, 'elno', 811, 815)")
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags) VALUES (812, 'USATO UNO')")
        ' Codes 812 and 814 are taken, so the free codes in the range are 811, 813 and 815.
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags) VALUES (814, 'USATO DUE')")
        Dim ctl As New cntCreaEroganti
        Using f As Form = SuForm(ctl)
            ctl.ParametriConnessione = csLav
            ctl.IDUtente = 8271
            ctl.Modalita = 1
            ctl.CaricaCodiciEroganti()

            Dim lista As ListView = Figlio(Of ListView)(ctl, "List1")
            ' Only free codes are listed, in ascending order.
            Assert.Equal({"811", "813", "815"}, lista.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
            lista.Items(0).Checked = True
            lista.Items(2).Checked = True
            ' ElencoEroganti joins the checked codes with no separator: 811 and 815 give 811815.
            Assert.Equal("811815", ctl.ElencoEroganti)
        End Using
    End Sub

    <Fact>
    Public Sub cntSEPA_ScriveLXmlDeiBonificiDiUnEroganteConDueDipendenti()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, PiCf) VALUES (821, 'SEPA SRL', '01234567890')")
        Esegui(csLav, "INSERT INTO Z_AusMeseTab (CodErogante, Desp, Dat1) VALUES (821, 'MARZO 2026', '31/03/2026')")
        ' Two employees, codes 1 and 2, each with an IBAN and a net amount.
        For Each d In {New With {.Cod = 1, .Nome = "ROSSI", .Iban = "IT60X0542811101000000123456", .Netto = 1500.5},
                       New With {.Cod = 2, .Nome = "VERDI", .Iban = "IT60X0542811101000000654321", .Netto = 980.0}}
            Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, s09) VALUES (821, " & d.Cod & ", 1, '" & d.Nome & "', 'MARIO', '" & d.Iban & "')")
            Esegui(csLav, "INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (821, " & d.Cod & ", 131, 'V')")
            ' Code 562 gets the net amount plus 100 and code 563 gets 100. The amounts asserted
            ' below equal their difference: 1600.5 − 100 = 1500.5. InvariantCulture keeps the
            ' decimal point, which the Italian culture would turn into a comma inside the SQL.
            Esegui(csLav, "INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (821, " & d.Cod & ", 562, " & (d.Netto + 100).ToString(Globalization.CultureInfo.InvariantCulture) & ")")
            Esegui(csLav, "INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (821, " & d.Cod & ", 563, 100)")
        Next
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "sepa-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(cartella)
        Dim ctl As New cntSEPA
        Using f As Form = SuForm(ctl)
            ctl.ParametriConnessione = csLav

            ' The call returns the file name. It holds the employer code plus the month and
            ' two-digit year of the dates passed, 03 and 26.
            Dim nome As String = ctl.CreaXMLSEPA("821", cartella, "2026-03-31", "2026-03-31", "0000100002")

            Assert.Equal("E821-VS-0326.xml", nome)
            Dim xml = XDocument.Load(Path.Combine(cartella, nome))
            Dim ns As XNamespace = "urn:CBI:xsd:CBIPaymentRequest.00.04.01"
            ' Two transactions, one per employee.
            Assert.Equal("2", xml.Descendants(ns + "NbOfTxs").First().Value)
            ' CtrlSum adds the amounts, 1500.5 + 980.0 = 2480.5, and is written with a decimal
            ' point despite the Italian culture.
            Assert.Equal("2480.5", xml.Descendants(ns + "CtrlSum").First().Value)
            Dim bonifici = xml.Descendants(ns + "CdtTrfTxInf").ToList()
            ' Creditor names are surname then first name, in employee code order.
            Assert.Equal({"ROSSI MARIO", "VERDI MARIO"}, bonifici.Select(Function(b) b.Element(ns + "Cdtr").Element(ns + "Nm").Value).ToArray())
            Assert.Equal("IT60X0542811101000000654321", bonifici(1).Descendants(ns + "IBAN").First().Value)
            Assert.Equal("1500.5", bonifici(0).Descendants(ns + "InstdAmt").First().Value)
            ' the byte order mark by default, none with NoBOM
            Assert.Equal({&HEF, &HBB, &HBF}, File.ReadAllBytes(Path.Combine(cartella, nome)).Take(3).Select(Function(b) CInt(b)).ToArray())
            ' The same file name is overwritten. Without the mark, the file starts directly with
            ' '<'.
            ctl.CreaXMLSEPA("821", cartella, "2026-03-31", "2026-03-31", "0000100002", NoBOM:=True)
            Assert.Equal(AscW("<"), CInt(File.ReadAllBytes(Path.Combine(cartella, nome))(0)))
        End Using
        Directory.Delete(cartella, True)
    End Sub

    <Fact>
    Public Sub cntSistCalcolo_SalvaCompressoERileggeIlTestoDellaVoce()
        ' A header with a description and a type, saved and then read back verbatim.
        Dim testata As String = "<Testata><Devo>Paga base</Devo><Tipo>N</Tipo></Testata>"
        Dim ctl As New cntSistCalcolo
        Using f As Form = SuForm(ctl)
            ctl.ConnectionString = csLav

            ' Saves the header, rows and notes for employer 831 and item 42; True is expected on
            ' success.
            Assert.True(ctl.SalvaSistCalc(testata, "<Righe/>", "note della voce", 831, 42, 1))

            ' The read methods decode what was stored and give back the exact header and notes.
            Assert.Equal(testata, ctl.StringaTestataSistCalc(831, 42))
            Assert.Equal("note della voce", ctl.StringaNoteSistCalc(831, 42))
            Dim blob As Byte() = DirectCast(Leggi(csLav, "SELECT Testata FROM Z_Sca WHERE CodErogante = 831 AND CoVo = 42"), Byte())
            ' The stored blob must differ from the plain UTF-8 bytes of the text, so the column
            ' holds the compressed form.
            Assert.NotEqual(Text.Encoding.UTF8.GetBytes(testata), blob)
        End Using
    End Sub

    <Fact>
    Public Sub IoSelezione_RestituisceEroganteEDipendentiScelti()
        ' User 8411 may use only employer 841.
        Esegui(csGen, "INSERT INTO A_Utenti (IDUtente, UserName, ErogAbilitatiDal, ErogAbilitatiAl) VALUES (8411, 'scelta', 841, 841)")
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags) VALUES (841, 'SCELTA SRL')")
        ' Three employees with codes 5, 7 and 9.
        For Each d In {New With {.Cod = 5, .Nome = "ALFA"}, New With {.Cod = 7, .Nome = "BETA"}, New With {.Cod = 9, .Nome = "GAMMA"}}
            Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (841, " & d.Cod & ", 1, '" & d.Nome & "', 'X')")
        Next
        Dim ctl As New IoSelezione
        Using f As Form = SuForm(ctl)
            ctl.ParametriConnessione = csLav

            ' the host passes the user and the employer to start from
            ctl.Init(1, 841, True, False, False, 8411)
            ' The employer list holds just 841, the only code in the user's range, and ElencoErog
            ' shows it already selected.
            Assert.Equal(1, Figlio(Of ListBox)(ctl, "List0").Items.Count)
            Assert.Equal("841", ctl.ElencoErog)

            Dim dipendenti As ListBox = Figlio(Of ListBox)(ctl, "List1")
            ' All three employees of the selected employer are listed.
            Assert.Equal(3, dipendenti.Items.Count)
            dipendenti.SetSelected(0, True)
            dipendenti.SetSelected(2, True)
            ' Each chosen code is padded to five digits and the codes are joined: 5 and 9 give
            ' 0000500009.
            Assert.Equal("0000500009", ctl.ElencoPerc)
        End Using
    End Sub

    ''' <summary>What Mono's message loop calls on a user's action: a protected On... of the control.</summary>
    Private Shared Sub Utente(ByVal ctl As Control, ByVal evento As String, ByVal e As EventArgs)
        ' The On... methods are protected, so reflection calls them. DoEvents then runs any
        ' messages the handler queued.
        GetType(Control).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {e})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub IoSelezione_ClicEScelta_SelezionanoLErogante()
        ' User 8421 may use 842 to 844. All three employers exist, and only 843 has employees.
        Esegui(csGen, "INSERT INTO A_Utenti (IDUtente, UserName, ErogAbilitatiDal, ErogAbilitatiAl) VALUES (8421, 'clic', 842, 844)")
        For Each c In {842, 843, 844}
            Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags) VALUES (" & c & ", 'CLIC " & c & "')")
        Next
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (843, 1, 1, 'ALFA', 'X')")
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (843, 2, 1, 'BETA', 'X')")
        Dim ctl As New IoSelezione
        Using f As Form = SuForm(ctl)
            ctl.ParametriConnessione = csLav
            ' Employer 0 is the starting employer, so nothing is preselected.
            ctl.Init(1, 0, True, False, False, 8421)
            Dim eroganti As ListBox = Figlio(Of ListBox)(ctl, "List0")

            ' a click on the second employer
            Dim r As Rectangle = eroganti.GetItemRectangle(1)
            ' Down and up at a point a few pixels inside item 1 make the list select the second
            ' employer, 843.
            Utente(eroganti, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 3, 0))
            Utente(eroganti, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 3, 0))
            Assert.Equal("843", ctl.ElencoErog)
            ' Choosing an employer leaves the employee selection empty, even though 843 has two
            ' employees.
            Assert.Equal("", ctl.ElencoPerc)

            ' the next one picked in the search combo with the arrow key
            Dim cerca As ComboBox = Figlio(Of ComboBox)(ctl, "txtErog")
            ' The combo takes focus first, and DoEvents lets the focus change complete, so the key
            ' goes to the combo.
            cerca.Focus()
            Application.DoEvents()
            ' Down moves the selection from 843 to the next employer, 844.
            Utente(cerca, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Assert.Equal("844", ctl.ElencoErog)

            ' btnNessunoE clears the employer selection.
            Figlio(Of Button)(ctl, "btnNessunoE").PerformClick()
            Assert.Equal("", ctl.ElencoErog)
        End Using
    End Sub

    <Fact>
    Public Sub cntScadenzaDocumenti_MostraIlTipoEScelto_LoSalvaComeIDTipo()
        ' Each type name carries its ID, so the displayed name and the stored value can be told
        ' apart.
        Esegui(csGen, "INSERT INTO T_TipiDocumento (IDTipo, Tipo) VALUES (881, 'CARTA 881'), (882, 'PASSAPORTO 882')")
        ' The stored type is the ID 882, not its name.
        Esegui(csLav, "INSERT INTO G_AnaErogDocumenti (CodErogante, CognomeNome, DocTipo, DocNumero, DocScadenza) VALUES (881, 'ROSSI MARIO', 882, 'AA1', '01/01/2030')")
        Dim testi As New List(Of String)
        Dim ctl As New cntScadenzaDocumenti
        ' Both are disposed at the end, and the timer records the caption of any message box the
        ' control raises.
        Using f As Form = SuForm(ctl), t As Timer = Messaggi(testi)
            ctl.ParametriConnessione = csLav
            ctl.ParametriConnessioneGEN = csGen
            ctl.CaricaDati(881)
            ' The cell shows the name looked up in csGen for the stored ID.
            Dim tipo As DataGridViewCell = Figlio(Of DataGridView)(ctl, "DataGridView1").Rows(0).Cells("DocTipoDataGridViewTextBoxColumn")
            Assert.Equal("PASSAPORTO 882", tipo.FormattedValue)

            ' the user opens the cell's combo, picks the other type and confirms
            tipo.DataGridView.CurrentCell = tipo
            ' Starting the edit is what gives the cell a ComboBox editing control.
            tipo.DataGridView.BeginEdit(True)
            Dim combo As ComboBox = DirectCast(tipo.DataGridView.EditingControl, ComboBox)
            Assert.Equal("PASSAPORTO 882", combo.Text)
            ' The type is chosen by its displayed name.
            combo.SelectedIndex = combo.FindStringExact("CARTA 881")
            Figlio(Of ToolStrip)(ctl, "ToolStrip1").Items("cmdConferma").PerformClick()

            ' A valid change saves without any message.
            Assert.Empty(testi)
            ' The row stores the chosen type's ID, 881.
            Assert.Equal(881, CInt(Leggi(csLav, "SELECT DocTipo FROM G_AnaErogDocumenti WHERE CodErogante = 881")))
            ' After the save, the cell shows the new name.
            Assert.Equal("CARTA 881", tipo.FormattedValue)
        End Using
    End Sub

    ''' <summary>A click on a cell of the grid (Mono's grid moves to the cell in its OnMouseDown).</summary>
    Private Shared Sub Clic(ByVal cella As DataGridViewCell)
        ' The cell rectangle is in grid coordinates, the same ones the mouse arguments use. Moving
        ' 5 pixels in keeps the point off the border.
        Dim griglia As DataGridView = cella.DataGridView
        Dim r As Drawing.Rectangle = griglia.GetCellDisplayRectangle(cella.ColumnIndex, cella.RowIndex, False)
        Utente(griglia, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0))
        Utente(griglia, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0))
    End Sub

    ''' <summary>Tab pressed in the grid.</summary>
    Private Shared Sub Tab(ByVal griglia As DataGridView)
        ' ProcessDialogKey is protected. With Tab, it moves to the next cell as the key would.
        GetType(DataGridView).GetMethod("ProcessDialogKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(griglia, {Keys.Tab})
    End Sub

    ''' <summary>Text typed into the grid's current cell.</summary>
    Private Shared Sub Scrivi(ByVal griglia As DataGridView, ByVal testo As String)
        ' Editing starts only when the cell is not already in edit mode.
        If Not griglia.IsCurrentCellInEditMode Then griglia.BeginEdit(True)
        griglia.EditingControl.Text = testo
        ' Marks the cell dirty so the grid treats the text as a user change and commits it when
        ' the cell is left.
        griglia.NotifyCurrentCellDirty(True)
    End Sub

    <Fact>
    Public Sub cntScadenzaDocumenti_DueRigheAggiunteConClic_SalvateConLErogante()
        Esegui(csGen, "INSERT INTO T_TipiDocumento (IDTipo, Tipo) VALUES (891, 'PATENTE 891')")
        ' Two existing rows with type 1, which the final count of type 891 excludes.
        Esegui(csLav, "INSERT INTO G_AnaErogDocumenti (CodErogante, CognomeNome, DocTipo, DocNumero, DocScadenza) VALUES (891, 'ALFA', 1, 'A', '01/01/2030'), (891, 'BETA', 1, 'B', '01/01/2030')")
        Dim testi As New List(Of String)
        Dim ctl As New cntScadenzaDocumenti
        Using f As Form = SuForm(ctl), t As Timer = Messaggi(testi)
            ctl.ParametriConnessione = csLav
            ctl.ParametriConnessioneGEN = csGen
            ctl.CaricaDati(891)
            Dim griglia As DataGridView = Figlio(Of DataGridView)(ctl, "DataGridView1")
            ' two rows in one load, each from a click on the new row (*), the first from the first row; the second has no expiry date yet
            For Each nome In {"NERI ANNA", "BRUNO LUCA"}
                ' A click on the new row's name cell starts a new row. On the first pass it also
                ' moves focus away from the first loaded row.
                Clic(griglia.Rows(griglia.NewRowIndex).Cells("CognomeNomeDataGridViewTextBoxColumn"))
                Scrivi(griglia, nome)
                ' The row is captured once the name is typed, since by then the new-row marker has
                ' moved below it.
                Dim riga As DataGridViewRow = griglia.CurrentRow
                Clic(riga.Cells("DocTipoDataGridViewTextBoxColumn"))
                griglia.BeginEdit(True)
                Dim combo As ComboBox = DirectCast(griglia.EditingControl, ComboBox)
                combo.SelectedIndex = combo.FindStringExact("PATENTE 891")
                Clic(riga.Cells("DocNumeroDataGridViewTextBoxColumn")) ' the first click ends the combo's edit
                Clic(riga.Cells("DocNumeroDataGridViewTextBoxColumn"))
                Scrivi(griglia, "P-" & nome)
                ' Two Tabs move from the number cell to the expiry cell.
                Tab(griglia) : Tab(griglia)
                ' Only the first added row gets an expiry; the second is left without one.
                If nome = "NERI ANNA" Then Scrivi(griglia, "30/09/2031")
            Next
            ' Two loaded rows, two added rows and the new-row marker make 5.
            Assert.Equal(5, griglia.Rows.Count) ' and the new row (*)
            Dim conferma As ToolStripItem = Figlio(Of ToolStrip)(ctl, "ToolStrip1").Items("cmdConferma")
            conferma.PerformClick()
            ' Still 2 rows: with one row missing its expiry, the whole save is refused and neither
            ' added row is written.
            Assert.Equal(2, CInt(Leggi(csLav, "SELECT COUNT(*) FROM G_AnaErogDocumenti WHERE CodErogante = 891")))
            ' One message reports the refusal.
            Assert.Single(testi)

            ' Row 3 is the second added row, the one missing the expiry.
            Clic(griglia.Rows(3).Cells("DocScadenzaColumn"))
            Scrivi(griglia, "31/10/2031")
            ' With every row complete, the second confirmation saves.
            conferma.PerformClick()

            ' No new message appears, because the second save goes through silently.
            Assert.Single(testi)
            ' Both added rows are now stored with type 891; the loaded rows keep type 1.
            Assert.Equal(2, CInt(Leggi(csLav, "SELECT COUNT(*) FROM G_AnaErogDocumenti WHERE CodErogante = 891 AND DocTipo = 891")))
            Assert.Equal("30/09/2031", Leggi(csLav, "SELECT DocScadenza FROM G_AnaErogDocumenti WHERE CodErogante = 891 AND CognomeNome = 'NERI ANNA'"))
            ' The second added row's number and expiry were saved together.
            Assert.Equal("P-BRUNO LUCA 31/10/2031", Leggi(csLav, "SELECT DocNumero + ' ' + DocScadenza FROM G_AnaErogDocumenti WHERE CodErogante = 891 AND CognomeNome = 'BRUNO LUCA'"))
        End Using
    End Sub

    <Fact>
    Public Sub cntScadenzaDocumenti_DataDiScadenzaNonValida_AvvisaUnaVoltaEPoiSiCorregge()
        Esegui(csLav, "INSERT INTO G_AnaErogDocumenti (CodErogante, CognomeNome, DocTipo, DocNumero, DocScadenza) VALUES (892, 'GRIGI PAOLO', 1, 'G1', '01/01/2030')")
        Dim testi As New List(Of String)
        Dim ctl As New cntScadenzaDocumenti
        Using f As Form = SuForm(ctl), t As Timer = Messaggi(testi)
            ctl.ParametriConnessione = csLav
            ctl.ParametriConnessioneGEN = csGen
            ctl.CaricaDati(892)
            Dim griglia As DataGridView = Figlio(Of DataGridView)(ctl, "DataGridView1")
            Clic(griglia.Rows(0).Cells("DocScadenzaColumn"))
            ' A day that February does not have.
            Scrivi(griglia, "31/02/2026")
            ' Leaving the cell ends the edit and triggers the date check.
            Clic(griglia.Rows(0).Cells("DocNumeroDataGridViewTextBoxColumn"))
            ' as the box closes, Mono's form is reactivated and ends the grid's edit again
            Utente(griglia, "OnLeave", EventArgs.Empty)
            ' Exactly one warning appears, although the edit was ended a second time.
            Assert.Single(testi)

            ' The correction is typed into the same cell.
            Scrivi(griglia, "28/02/2026")
            Clic(griglia.Rows(0).Cells("DocNumeroDataGridViewTextBoxColumn"))
            Figlio(Of ToolStrip)(ctl, "ToolStrip1").Items("cmdConferma").PerformClick()

            ' The valid date brings no new warning.
            Assert.Single(testi)
            ' The corrected value reaches the table.
            Assert.Equal("28/02/2026", Leggi(csLav, "SELECT DocScadenza FROM G_AnaErogDocumenti WHERE CodErogante = 892"))
        End Using
    End Sub

    <Fact>
    Public Sub cntScadenzaDocumenti_RigaAggiuntaEUnaCaricataCancellate_ConfermaLeToglie()
        Esegui(csLav, "INSERT INTO G_AnaErogDocumenti (CodErogante, CognomeNome, DocTipo, DocNumero, DocScadenza) VALUES (893, 'ALFA', 1, 'A', '01/01/2030'), (893, 'BETA', 1, 'B', '01/01/2030')")
        Dim testi As New List(Of String)
        Dim ctl As New cntScadenzaDocumenti
        Using f As Form = SuForm(ctl), t As Timer = Messaggi(testi)
            ctl.ParametriConnessione = csLav
            ctl.ParametriConnessioneGEN = csGen
            ctl.CaricaDati(893)
            Dim griglia As DataGridView = Figlio(Of DataGridView)(ctl, "DataGridView1")
            ' Typing a name creates one new row, at index 2.
            Clic(griglia.Rows(griglia.NewRowIndex).Cells("CognomeNomeDataGridViewTextBoxColumn"))
            Scrivi(griglia, "NERI ANNA")
            ' the row added, then the last loaded one, each chosen by its header and deleted with the Delete key
            For Each r In {2, 1}
                ' Clicking the header selects the whole row, which Delete then removes.
                Clic(griglia.Rows(r).HeaderCell)
                Utente(griglia, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                Utente(griglia, "OnKeyUp", New KeyEventArgs(Keys.Delete))
            Next
            Figlio(Of ToolStrip)(ctl, "ToolStrip1").Items("cmdConferma").PerformClick()

            Assert.Empty(testi)
            ' MAX is the first loaded row's name. So the second loaded row was deleted, and the
            ' added row, whose name sorts after it, was never written.
            Assert.Equal("ALFA", Leggi(csLav, "SELECT MAX(CognomeNome) FROM G_AnaErogDocumenti WHERE CodErogante = 893"))
        End Using
    End Sub

    <Fact>
    Public Sub cntScadenzaDocumenti_NumeroDocumentoSvuotato_RifiutatoEPoiCorretto()
        Esegui(csLav, "INSERT INTO G_AnaErogDocumenti (CodErogante, CognomeNome, DocTipo, DocNumero, DocScadenza) VALUES (894, 'GIALLI RITA', 1, 'GR1', '01/01/2030')")
        Dim testi As New List(Of String)
        Dim ctl As New cntScadenzaDocumenti
        Using f As Form = SuForm(ctl), t As Timer = Messaggi(testi)
            ctl.ParametriConnessione = csLav
            ctl.ParametriConnessioneGEN = csGen
            ctl.CaricaDati(894)
            Dim griglia As DataGridView = Figlio(Of DataGridView)(ctl, "DataGridView1")
            Dim conferma As ToolStripItem = Figlio(Of ToolStrip)(ctl, "ToolStrip1").Items("cmdConferma")
            ' First the number is emptied, then it is set to a valid value.
            For Each numero In {"", "GR2"}
                Clic(griglia.Rows(0).Cells("DocNumeroDataGridViewTextBoxColumn"))
                Scrivi(griglia, numero)
                ' Moving to the expiry cell commits the edit of the number.
                Clic(griglia.Rows(0).Cells("DocScadenzaColumn"))
                conferma.PerformClick()
                ' There is one message after both passes: the empty number raises it, and the
                ' valid one adds none.
                Assert.Single(testi)
                ' The empty number is refused, leaving GR1; the valid number is saved.
                Assert.Equal(If(numero = "", "GR1", numero), Leggi(csLav, "SELECT DocNumero FROM G_AnaErogDocumenti WHERE CodErogante = 894"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub cntF24_ScriveIlFileCBIDeiFogliDelPeriodo()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, PiCf) VALUES (851, 'F24 SRL', '09876543210')")
        Esegui(csLav, "INSERT INTO F_F24Gen (CodErogante, PERI, SIA, Veic, CoUf, CoAt, TotA, TotB, SalA, Sald, Azco, Azca, DaVe, Casf) VALUES (851, '20260301', 'AB123', 'CBI01', 'T9A', '12', 1250.4, 0, 1250.4, 1250.4, '03069', '01600', '16/03/2026', 0)")
        ' One tax line of 1250.4 for the same period as the header row.
        Esegui(csLav, "INSERT INTO F_F24Erario (CodErogante, PERI, Nuri, CoTr, Rate, Anno, ImDe, ImCr) VALUES (851, '20260301', 1, '1001', '0002', '02/2026', 1250.4, 0)")
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "f24-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(cartella)
        Dim ctl As New cntF24
        Using f As Form = SuForm(ctl)
            ' The builder splits the connection string into the four parts that cntF24 takes
            ' separately.
            Dim cs As New SqlConnectionStringBuilder(csLav)
            ctl.Server = cs.DataSource
            ctl.Database = cs.InitialCatalog
            ctl.UserID = cs.UserID
            ctl.PWD = cs.Password

            ' The output file is named after the employer and the period.
            ctl.SupportoTelematicoF24CBI("851", cartella, "202603")

            ' the records where the 020 importer (F24ImportCBI) reads them
            Dim righe As String() = File.ReadAllLines(Path.Combine(cartella, "F24CBI_851_202603.txt"))
            ' Every record is fixed at 120 characters.
            Assert.All(righe, Sub(r) Assert.Equal(120, r.Length))
            ' Record types sit at positions 1–2, from the opening F4 to the closing EF, with two
            ' 40 records between 20 and 50.
            Assert.Equal({"F4", "10", "20", "40", "40", "50", "EF"}, righe.Select(Function(r) r.Substring(1, 2)).ToArray())
            ' The SIA column's code follows the type in the first record, at position 3.
            Assert.Equal("AB123", righe(0).Substring(3, 5))
            ' The employer's tax code fills a 16-character field from position 10, padded with
            ' spaces.
            Assert.Equal("09876543210", righe(1).Substring(10, 16).Trim())
            ' The fourth record is the first 40 record, the one carrying the tax line.
            Dim erario As String = righe(3)
            Assert.Equal("01", erario.Substring(10, 2))
            Assert.Equal("1001", erario.Substring(14, 4))
            ' The period is written as month then four-digit year, with no separator.
            Assert.Equal("02/2026", erario.Substring(20, 2) & "/" & erario.Substring(22, 4))
            ' Amounts are 15 digits in cents, so 1250.4 is written as 125040.
            Assert.Equal(1250.4, CDbl(erario.Substring(26, 15)) / 100)
            ' The due date, stored as day/month/year, comes out as year, month and day digits at
            ' position 70 of the 50 record.
            Assert.Equal("20260316", righe(5).Substring(70, 8))
        End Using
        Directory.Delete(cartella, True)
    End Sub

    <Fact>
    Public Sub cntF24_ScriveIlFileEntratelDeiFogliDelPeriodo()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, PiCf) VALUES (852, 'F24 TEL SRL', '01122334455')")
        ' A header row whose INPS totals are 300.
        Esegui(csLav, "INSERT INTO F_F24Gen (CodErogante, PERI, CoUf, TotC, TotD, SalC) VALUES (852, '20260301', 'T9A', 300, 0, 300)")
        Esegui(csLav, "INSERT INTO F_F24INPS (CodErogante, PERI, Nuri, CoSe, CaCo, Main, Peda, Peal, ImDe, ImCr) VALUES (852, '20260301', 1, '5100', 'DM10', '1234567890', '02/2026', '02/2026', 300, 0)")
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "f24-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(cartella)
        Dim ctl As New cntF24
        Using f As Form = SuForm(ctl)
            Dim cs As New SqlConnectionStringBuilder(csLav)
            ctl.Server = cs.DataSource
            ctl.Database = cs.InitialCatalog
            ctl.UserID = cs.UserID
            ctl.PWD = cs.Password

            ctl.SupportoTelematicoF24E("852", cartella, "202603")

            ' the records where the 020 importer (F24ImportTelematico) reads them
            Dim righe As String() = File.ReadAllLines(Path.Combine(cartella, "F24TEL_852_202603.txt"))
            ' Every record is fixed at 1898 characters.
            Assert.All(righe, Sub(r) Assert.Equal(1898, r.Length))
            ' One record each of types A, M, V and Z, in that order.
            Assert.Equal({"A", "M", "V", "Z"}, righe.Select(Function(r) r.Substring(0, 1)).ToArray())
            Assert.Equal("F24A0", righe(0).Substring(15, 5))
            ' The employer's tax code fills 16 characters from position 1 of the M record.
            Assert.Equal("01122334455", righe(1).Substring(1, 16).Trim())
            Dim v As String = righe(2)
            ' In the V record, the office and contribution codes take 4 characters each from
            ' position 498, and the registration number takes 17 from 506.
            Assert.Equal("5100DM101234567890", v.Substring(498, 4) & v.Substring(502, 4) & v.Substring(506, 17).Trim())
            ' At 67 characters past the section start sits a four-zero field.
            Assert.Equal("0000", v.Substring(498 + 67, 4))
            ' Amounts are again in cents, so 300 is written as 30000.
            Assert.Equal(300.0, CDbl(v.Substring(535, 15)) / 100)
            Assert.Equal("P", v.Substring(796, 1))
        End Using
        Directory.Delete(cartella, True)
    End Sub

    <Fact>
    Public Sub cntSincronizzazioni_SincronizzaAnagrafichePresenzeEBloccoSulPortale()
        Dim testi As New List(Of String)
        Dim ctl As New cntSincronizzazioni
        Using f As Form = SuForm(ctl), t As Timer = Messaggi(testi)
            ctl.ParametriConnessione = csLav

            ' Modes 1 and 2 take no further arguments; mode 3 also takes employer 861 and a month.
            Assert.True(ctl.Sincronizza(1))
            Assert.True(ctl.Sincronizza(2))
            Assert.True(ctl.Sincronizza(3, 861, "2026-03"))
            ' None of the three modes may end in a message box.
            Assert.Empty(testi)
        End Using
    End Sub

    <Fact>
    Public Sub cntXMLArchibox_ScriveLIndiceDelCedolinoEDellF24SullaCondivisione()
        ' Climbs from the test assembly's folder to the one holding the solution file, so the
        ' project folder can be handed to the control.
        Dim radice As New DirectoryInfo(Path.GetDirectoryName(New Uri(GetType(ElnoRenTests).Assembly.CodeBase).LocalPath))
        Do Until File.Exists(Path.Combine(radice.FullName, "Enterprise.sln")) : radice = radice.Parent : Loop
        ' the share \\ServerArchDoc\raccoglitori-xml_wf\input: a local folder, its path without the leading "/"
        Dim condivisione As String = Path.Combine(Path.GetTempPath(), "archibox-" & Guid.NewGuid().ToString("N"))
        Dim ingresso As String = Path.Combine(condivisione, "raccoglitori-xml_wf", "input")
        Directory.CreateDirectory(ingresso)
        ' The key is deleted and then written again, so the control reads only this folder as the
        ' share root.
        Esegui(csGen, "DELETE FROM A_TBConf WHERE Chiave = 'ServerArchDoc'")
        Esegui(csGen, "INSERT INTO A_TBConf (Chiave, Valore) VALUES ('ServerArchDoc', '" & condivisione.TrimStart("/"c) & "')")
        ' The print row for user 8711 carries the official number as LU000123. The NRUFFICIALE
        ' field is expected as 123, with prefix and leading zeros dropped.
        Esegui(csGen, "INSERT INTO W_TmpStampa (IDUtente, CodErogante, CodDipendente, Modello, TMP001, TMP002, TMP004, TMP008) VALUES (8711, 871, 4, 1, 'LU000123', 'ARCHI SRL', '01234567890', 'RSSMRA80A01H501U')")
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, PiCf) VALUES (871, 'ARCHI SRL', '01234567890')")
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (871, 4, 1, 'ROSSI', 'MARIO')")
        Dim testi As New List(Of String)
        Dim ctl As New cntXMLArchibox
        ' Pools of two connections with a three-second timeout are appended to both connection
        ' strings, so any connection the control keeps open shows up as a failed Open at the end.
        Const piccolo As String = "Max Pool Size=2;Connect Timeout=3"
        Using f As Form = SuForm(ctl), t As Timer = Messaggi(testi)
            ctl.ImpostaConnectionString = csLav & piccolo
            ctl.ImpostaConnectionStringGEN = csGen & piccolo
            ' The control is pointed at its own project folder.
            ctl.ALAPAGPLUSPath = Path.Combine(radice.FullName, "027_ElnoRen")
            ctl.IDUtente = 8711 : ctl.CodErogante = 871 : ctl.CodDipendente = 4 : ctl.IDStudio = "S1" : ctl.Utente = "mario"
            ' With a day/month/year period, the index gets MESE without a leading zero and ANNO
            ' with four digits.
            ctl.NomeArchivio = "Paghe" : ctl.TipoDocumento = "CE" : ctl.NomeFile = "CE871-4" : ctl.Periodo = "01/03/2026"

            ctl.CreaXML()
            ' The F24 index takes the period as year and month.
            ctl.Periodo = "202603" : ctl.NomeFile = "F24-871"
            ctl.CreaXMLF24()

            Assert.Empty(testi)
            Dim cedolino = XDocument.Load(Path.Combine(ingresso, "CE871-4.xml"))
            Dim campi = cedolino.Descendants("Field").ToDictionary(Function(c) c.Element("FieldId").Value, Function(c) c.Element("FieldValue").Value)
            Assert.Equal("Paghe", cedolino.Descendants("Archive").Single().Value)
            Assert.Equal({"871", "ROSSI", "MARIO", "RSSMRA80A01H501U", "3", "2026", "123"}, {campi("CODERG"), campi("COGNOMEPERC"), campi("NOMEPERC"), campi("CODFISPERC"), campi("MESE"), campi("ANNO"), campi("NRUFFICIALE")})
            ' The file entry holds NomeFile with .pdf added, followed by the document description.
            Assert.Equal({"CE871-4.pdf", "CEDOLINO"}, cedolino.Descendants("File").Elements().Select(Function(e) e.Value).ToArray())
            Dim f24 = XDocument.Load(Path.Combine(ingresso, "F24-871.xml"))
            Assert.Equal("F24", f24.Descendants("Field").Single(Function(c) c.Element("FieldId").Value = "TPDOC").Element("FieldValue").Value)
            Assert.Equal("MODELLO F24", f24.Descendants("Description").Single().Value)
        End Using
        ' the control gone, its connections are back in the pools
        For Each cs In {csLav & piccolo, csGen & piccolo}
            Using a As New SqlConnection(cs), b As New SqlConnection(cs)
                a.Open() : b.Open()
            End Using
        Next
        Directory.Delete(condivisione, True)
    End Sub

    <Fact>
    Public Sub cntZenlario_LoginEPasswordLettiUnoDopoLAltro_ConUnaSolaConnessione()
        Esegui(csGen, "INSERT INTO A_TBConf (Chiave, IDUtente, Valore) VALUES ('zenlaRioLogin', 8731, 'mario')")
        Esegui(csGen, "INSERT INTO A_TBConf (Chiave, IDUtente, Valore) VALUES ('zenlaRioPassword', 8731, 'segreta')")
        Dim testi As New List(Of String)
        Dim ctl As New cntZenlario
        Using f As Form = SuForm(ctl), t As Timer = Messaggi(testi)
            ' a pool of one connection: each reading gives it back
            ctl.ParametriConnessione = csGen & "Max Pool Size=1;Connect Timeout=3"
            ' With a single pooled connection, the second read can open only if the first gave its
            ' connection back.
            Assert.Equal({"mario", "segreta"}, {ctl.GetValore("zenlaRioLogin", 8731), ctl.GetValore("zenlaRioPassword", 8731)})
            Assert.Empty(testi)
        End Using
    End Sub

    <Fact>
    Public Sub IoSelPerc_SceltaDelDipendente_RestituisceIlSuoCodiceFiscale()
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (856, 1, 1, 'ALFA', 'ANNA', 'LFANNA80A41H501X'), (856, 2, 1, 'BETA', 'BRUNO', 'BTABRN75B02H501Y')")
        Dim ctl As New IoSelPerc
        Using f As Form = SuForm(ctl)
            ctl.ParametriConnessione = csLav
            ' The employer is set first, since the employee code is looked up within it.
            ctl.CodErogante = 856

            ' Setting the code alone must select the employee and fill CoFi.
            ctl.CodDipendente = 2

            Assert.Equal(2, ctl.CodDipendente)
            Assert.Equal("BTABRN75B02H501Y", ctl.CoFi)
        End Using
    End Sub

    <Fact>
    Public Sub cntPulsantiera_PremutoETrascinatoFuori_NonDaIlComando()
        Dim ctl As New cntPulsantiera
        Using f As Form = SuForm(ctl)
            ' A single button, numbered 1, with no image.
            ctl.Init({"Elimina"}, New Byte() {0}, New Drawing.Image() {Nothing}, {""})
            Dim premuti As New List(Of Integer)
            AddHandler ctl.TastoPremuto, Sub(n) premuti.Add(n)
            Dim tasto As Button = Figlio(Of Button)(ctl, "cmd_1")
            ' Raises the button's protected OnMouseUp at a given x, as a release of the left
            ' button.
            Dim rilascia = Sub(x As Integer) GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tasto, {New MouseEventArgs(MouseButtons.Left, 1, x, 5, 0)})

            ' Released 40 pixels past the right edge, like a press dragged off the button, which
            ' must give no command.
            rilascia(tasto.Width + 40)
            ' Released inside the button, which gives command 1.
            rilascia(5)

            ' Only the release inside the button counts.
            Assert.Equal({1}, premuti.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub cntPulsantiera_InitDiNuovoSenzaImmagine_TogliLaVecchia()
        Dim ctl As New cntPulsantiera
        Using f As Form = SuForm(ctl)
            ' The first Init gives button 1 an image.
            ctl.Init({"Salva"}, New Byte() {0}, New Drawing.Image() {New Drawing.Bitmap(16, 16)}, {""})

            ctl.Init({"Stampa"}, New Byte() {0}, New Drawing.Image() {Nothing}, {""})

            ' A second Init with no image must clear the earlier image rather than keep it.
            Assert.Null(Figlio(Of Button)(ctl, "cmd_1").Image)
        End Using
    End Sub

    <Fact>
    Public Sub IoMsgBox_OkAnnulla_MostraOKEAnnulla()
        Dim ctl As New IoMsgBox
        Using f As Form = SuForm(ctl)
            ctl.Init("Confermi?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)

            ' The visible buttons, ordered from left to right.
            Dim tasti = Figlio(Of Control)(ctl, "Pulsantiera").Controls.Cast(Of Control).Where(Function(b) b.Visible).OrderBy(Function(b) b.Left)
            Assert.Equal({"OK", "ANNULLA"}, tasti.Select(Function(b) b.Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub cntAvanzamento_InitADueBarreDopoUnaAUna_MostraLaSecondaBarra()
        Dim ctl As New cntAvanzamento
        Using f As Form = SuForm(ctl)
            ' This first call leaves the second bar hidden.
            ctl.Init(3, 2)
            Assert.False(Figlio(Of ProgressBar)(ctl, "PBPerc").Visible)

            ' A second Init on the same control must show the bar again and set its label.
            ctl.Init(3, 0)

            Assert.True(Figlio(Of ProgressBar)(ctl, "PBPerc").Visible)
            Assert.Equal("Percipienti", Figlio(Of Label)(ctl, "lblPerc").Text)
        End Using
    End Sub

    <Fact>
    Public Sub IoSelezioneArchiviazione_TuttiIProduttori_AzzeraIDestinatariScelti()
        Dim csArch As String = SqlStandIn.Shared.ConnectionString("APWARCH1")
        ' Two producers with one recipient each.
        Esegui(csArch, "INSERT INTO D_Archiviazione (CodErogante, PiCf, Rags, Cogd, Nomd, Cofi) VALUES (857, '00000000857', 'ARCHIVIO 857', 'ROSSI', 'MARIO', 'RSSMRA80A01H501U'), (858, '00000000858', 'ARCHIVIO 858', 'VERDI', 'ANNA', 'VRDNNA85M41H501Z')")
        Dim ctl As New IoSelezioneArchiviazione
        Using f As Form = SuForm(ctl)
            ctl.ParametriConnessione = csArch
            ctl.Init()
            Dim produttori As ListBox = Figlio(Of ListBox)(ctl, "List1")
            ' Producer 857 and its single recipient are chosen.
            produttori.SetSelected(produttori.FindStringExact("ARCHIVIO 857"), True)
            Figlio(Of ListBox)(ctl, "List2").SetSelected(0, True)
            ' ElencoPercV lists the chosen recipients' tax codes, each in single quotes.
            Assert.Equal("'RSSMRA80A01H501U'", ctl.ElencoPercV)

            Figlio(Of Button)(ctl, "cmdTuttiE").PerformClick()

            ' Both producers' PiCf values are listed, quoted and comma-separated.
            Assert.Contains("'00000000857','00000000858'", ctl.ElencoErogV)
            ' Selecting all producers drops the recipients chosen before.
            Assert.Equal("", ctl.ElencoPercV)
        End Using
    End Sub

    <Fact>
    Public Sub IoSelErog_CodiceScelto_DaIlNomeDellErogante()
        ' Rags and Debr differ, so the assert shows that Erogante returns Debr.
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, Debr) VALUES (865, 'SCELTA ERO SRL', 'SCELTA ERO')")
        Dim ctl As New IoSelErog
        Using f As Form = SuForm(ctl)
            ' the code list fills before the name list: its first row finds no name yet
            ctl.ParametriConnessione = csLav

            ' Setting the code alone must look up the employer's name.
            ctl.CodErogante = 865

            Assert.Equal("SCELTA ERO", ctl.Erogante)
        End Using
    End Sub

End Class
