Imports System.IO

Partial Public Class SistemaElaborazione
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs at startup before the main form loads: it shows the splash screen, keeps it up for
    ''' three seconds, then reads the command line. Exactly two comma-separated arguments, such as
    ''' "5,12", give IDUtente 5 and CodE 12 and hide the erogante selector, with no login. Any other
    ''' count opens the connection, runs the login, ends the process if login fails, and leaves the
    ''' selector visible with CodE 1.
    ''' </summary>
    Public Sub init()
        '------------------------------------
        ' viene effettuata Inizializzazione di:
        ' - Splash Screen

        ' - Stringa di Connessione

        fSplash = New FeniceUC.frmSplash
        fSplash.Init(Application.ProductVersion, My.Application.Info.Copyright, My.Resources.modelloSplash, My.Resources.galrira, Nothing, My.Resources.logo_fenice2_ombra, "", Nothing)

        ' tim marks when the splash appeared; the wait loop below measures its three seconds from
        ' this moment.
        tim = Now

        Dim sFileN As String = Path.GetFileNameWithoutExtension(Diagnostics.Process.GetCurrentProcess.MainModule.ModuleName)
        ' The array made here is replaced by the result of Split. With no arguments, Command()
        ' returns an empty string, and Split gives one empty element, so the count is 1 and the
        ' login branch runs.
        Dim sArgs() As String = New String(1) {}
        sArgs = ((Command())).Split(",")

        ' The loop spins until three seconds have passed since tim, and the thread does nothing
        ' else meanwhile. The splash stays on screen for that time.
        Do
        Loop While tim.AddSeconds(3) >= Now


        fSplash.Close()
        fSplash = Nothing


        ' A count of exactly two is needed: "5,12,3" has three parts and goes to login. A
        ' non-numeric part leaves its global unchanged, but the selector is still hidden.
        If sArgs.Count = 2 Then
            If IsNumeric(sArgs(0)) Then
                GlobU.IDUtente = sArgs(0)
            End If
            If IsNumeric(sArgs(1)) Then
                CodE = sArgs(1)
            End If
            SelErog_Main.Visible = False
        Else
            ' startConnection runs before frmLogin.Init, and End stops the whole process when Init
            ' returns False.
            startConnection()
            'Login
            If frmLogin.Init() = False Then
                End
            End If
            ' 1 is only the starting erogante here; Load replaces it with SelErog_Main.CodE when
            ' the selector is visible.
            CodE = 1
            SelErog_Main.Visible = True
        End If
    End Sub

    Public Sub showPanel()
        Panel1.Visible = True
        Panel3.Visible = True
    End Sub

    Public Sub hidePanel()
        Panel1.Visible = False
        Panel3.Visible = False
    End Sub





    Private Sub btnGF_Click(sender As System.Object, e As System.EventArgs) Handles btnGF.Click
        Call CallGestioneFormule()
    End Sub
    Private Sub btnRP_Click(sender As System.Object, e As System.EventArgs) Handles btnRP.Click
        Call CallRicercaParametri()
    End Sub
    ''' <summary>
    ''' The hover handlers write a help text for their button into RichTextBox1. The MouseLeave
    ''' handlers are empty, so the text stays until another button is hovered.
    ''' </summary>
    Private Sub btnGF_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnGF.MouseHover
        Me.RichTextBox1.Text = "Visualizza, edita e Salva le righe di codice nelle voci"
    End Sub
    Private Sub btnGF_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnGF.MouseLeave
    End Sub
    Private Sub btnRP_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnRP.MouseHover
        Me.RichTextBox1.Text = "Utilizzando diversi filtri ricerca porzioni di codice delle voci; Permette anche di apportare macro-modifiche alle voci"
    End Sub
    Private Sub btnRP_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnRP.MouseLeave
    End Sub
    Private Sub btnET_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnET.MouseHover
        Me.RichTextBox1.Text = "Visualizza in un Report l'elenco di tutte le testate dell'erogante selezionato."
    End Sub
    Private Sub btnET_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnET.MouseLeave
    End Sub
    Private Sub btnDV_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnDV.MouseHover
        Me.RichTextBox1.Text = "Genera un report che include tutte le voci di calcolo dell'erogante selezionato includendo anche le righe di codice."
    End Sub
    Private Sub btnDV_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnDV.MouseLeave
    End Sub


    ''' <summary>
    ''' Sets up the main form: the private font, the fixed panel positions, the ribbon style saved
    ''' in the registry, the connection and the user, archive and erogante labels. It then loads the
    ''' DP, TC, TD, TS, VM and AM tables for CodE. The tables use the CodE set in init, which is
    ''' read before the selector may change it at the end.
    ''' </summary>
    Private Sub SistemaElaborazione_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' pfc.Families(0) below needs MISSISSA.ttf to be in the startup folder, because that is
        ' the only font added.
        pfc.AddFontFile(Application.StartupPath & "\MISSISSA.ttf")
        Me.LinkLabel1.Font = New Font(pfc.Families(0), 18, FontStyle.Regular)

        Cursor.Current = Cursors.WaitCursor

        Dim pnt As Point
        pnt.Y = 61
        pnt.X = 478
        pnl_ErogD_Conf.Location = pnt

        pnt.Y = 61
        pnt.X = 53
        pnl_ErogD_Selected.Location = pnt

        pnt.Y = 61
        pnt.X = 630
        Panel4_CodDev.Location = pnt

        ' GetSetting returns the default "" when no style was ever stored, and Windows7 is then
        ' used. Otherwise the stored number, written by SaveSetting on exit, is converted back to
        ' the VisualStyle value.
        If GetSetting("ALAPAGPLUS", "Galrira", "StileRibbon", "") = "" Then
            C1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Windows7
        Else
            C1Ribbon1.VisualStyle = CInt(GetSetting("ALAPAGPLUS", "Galrira", "StileRibbon", ""))
        End If
        startConnection()

        Cursor.Current = Cursors.Default

        Me.Text = "ALAPAGPLUS - Sistema di calcolo - " & Application.ProductVersion

        rbnlblServer.Text = rbnlblServer.Text & GlobU.svr

        ' IDUtente 0 is labelled Administrator without a database lookup. Any other id reads the
        ' first row GetUtente returns, so that user must exist in A_Utenti.
        If GlobU.IDUtente = 0 Then
            rbnlblUtente.Text = rbnlblUtente.Text & "Administrator"
            GlobU.name = "Administrator"

        Else
            Dim utentiTA As New AppGenTableAdapters.A_UtentiTableAdapter

            utentiTA.Connection.ConnectionString = GlobConnStringGen

            Dim r As AppGen.A_UtentiDataTable = utentiTA.GetUtente(GlobU.IDUtente)
            GlobU.name = Nz(r.Rows(0).Item("UserName"), "")
            rbnlblUtente.Text = rbnlblUtente.Text & GlobU.name

        End If

        ' Each of the three DBLav names gets its own label and coloured icon. Any other value
        ' leaves the archive label as designed.
        Select Case GlobU.DBLav
            Case "APWCORRENTE"
                rbnlblArchivio.Text = "ARCHIVIO CORRENTE"
                rbnlblArchivio.SmallImage = My.Resources.green
            Case "APWTMP"
                rbnlblArchivio.Text = "ARCHIVIO TEMPORANEO"
                rbnlblArchivio.SmallImage = My.Resources.red
            Case "APWCUD"
                rbnlblArchivio.Text = "ARCHIVIO CU/770"
                rbnlblArchivio.SmallImage = My.Resources.yellow
        End Select

        Dim T_Ero As New AppEroTableAdapters.G_AnaErogTableAdapter
        T_Ero.Connection.ConnectionString = GlobConnString
        Dim Tab_Ero As New AppEro.G_AnaErogDataTable

        ' Format pads the erogante code to three digits, so CodE 7 shows as "Erogante : 007 - "
        ' followed by the debr description.
        DescE = Nz(T_Ero.GetDescrizione(CodE).Rows(0).Item("debr"), "")
        txtEroganteMain.Text = "Erogante : " & Format(CodE, "000") & " - " & DescE

        Dim abilitazioniTA As New AppGenTableAdapters.A_AbilitazioniTableAdapter
        abilitazioniTA.Connection.ConnectionString = GlobConnStringGen
        Proprietario = Nz(abilitazioniTA.GetNominativo(100).Rows(0).Item("Nominativo"), "")

        ' Covo 0 means no voce is selected. CallGestioneFormule passes this value to
        ' GestioneFormule when it opens.
        Covo = 0

        Dim x As Integer = Panel1.Size.Width
        Dim y As Integer = Panel1.Size.Height - 50
        ' Centres Panel1 on the form. For example, a form 1000 wide and 800 high with a 400×300
        ' panel gives x = 500 - 200 - 7 = 293 and y = 400 - 125 - 7 = 268, so the panel is placed
        ' at (293, 293).
        x = (Me.Size.Width / 2) - (x / 2) - 7
        y = (Me.Size.Height / 2) - (y / 2) - 7
        Panel1.Location = New Point(x, y + 25)

        dp = CaricaDP(CodE)
        campidp = CaricaCampiDP()
        tc = CaricaTC(CodE)
        td = CaricaTD(CodE)
        tsRi = CaricaTSri(CodE)
        tsDa = CaricaTSda(CodE)
        vm = CaricaVM(CodE)
        am = caricaAM(CodE)

        ' When the selector is shown, its own CodE replaces the one from init after it is
        ' initialised.
        If SelErog_Main.Visible Then
            SelErog_Main.init()
            CodE = SelErog_Main.CodE
        End If
    End Sub
    ''' <summary>
    ''' Repeats the centring done in Load so Panel1 stays centred after a resize; keep both formulas
    ''' the same.
    ''' </summary>
    Private Sub SistemaElaborazione_ResizeEnd(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd
        Dim x As Integer = Panel1.Size.Width
        Dim y As Integer = Panel1.Size.Height - 50
        x = (Me.Size.Width / 2) - (x / 2) - 7
        y = (Me.Size.Height / 2) - (y / 2) - 7
        Panel1.Location = New Point(x, y + 25)

    End Sub

    ''' <summary>
    ''' With no MDI children open, the app closes at once; otherwise it asks first, because unsaved
    ''' editor data would be lost. In both cases the ribbon style is stored so the next Load
    ''' restores it.
    ''' </summary>
    Private Sub rbnChiudi_Click(sender As System.Object, e As System.EventArgs) Handles rbnEsci.Click
        If Me.MdiChildren.Length = 0 Then
            ConnectionCloseDB()
            Me.Close()
            SaveSetting("ALAPAGPLUS", "Galrira", "StileRibbon", Me.C1Ribbon1.VisualStyle)
        Else
            Dim response As MsgBoxResult = MsgBox("Si desidera veramente uscire dall'applicazione?" & vbNewLine _
                                                  & "I dati non salvati andranno persi.",
                                                  MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)
            If response = MsgBoxResult.Yes Then
                ConnectionCloseDB()
                Me.Close()
                SaveSetting("ALAPAGPLUS", "Galrira", "StileRibbon", Me.C1Ribbon1.VisualStyle)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The start-menu Chiudi uses the same close and confirmation path as the ribbon Esci button.
    ''' </summary>
    Private Sub btnSMChiudi_Click(sender As System.Object, e As System.EventArgs) Handles rbnStartMenuChiudi.Click
        Call rbnChiudi_Click(sender, e)
    End Sub

    Private Sub rbnGestioneFormule_Click(sender As System.Object, e As System.EventArgs) Handles rbnGestioneFormule.Click
        Call CallGestioneFormule()
    End Sub

    ''' <summary>
    ''' Opens GestioneFormule for the current Covo, points the voce selector at the form's GFCovo,
    ''' and shows the form through CallForm. Save, detail, duplicate and the RibbonTab5 group are
    ''' turned on only when a voce is selected (Covo not 0); otherwise they are turned off and the
    ''' editor tab is hidden.
    ''' </summary>
    Private Sub CallGestioneFormule()
        Dim GF As New GestioneFormule(Covo)

        SelettoreCovDev1.Enabled = True
        Panel4_CodDev.Visible = True
        SelettoreCovDev1.init(CodE)
        SelettoreCovDev1.Covo = GF.GFCovo

        Call CallForm(GF)
        If SelettoreCovDev1.Covo <> 0 Then
            '-----------------------------
            ' Accensione solo se ho VOCE
            RibbonTab5.Enabled = True
            RibbonGroup6.Enabled = True
            RibbonGroup8.Enabled = True
            rbnGFsalva.Enabled = True
            rbnGFDettaglio.Enabled = True
            rbnGFDettaglioL.Enabled = True
            rbnGFduplicaVoce.Enabled = True

            GF.tabEditor.Visible = True
            '-----------------------------
        Else
            '-----------------------------
            ' Spegnimento senza VOCE
            RibbonTab5.Enabled = False
            RibbonGroup6.Enabled = False
            RibbonGroup8.Enabled = False
            rbnGFsalva.Enabled = False
            rbnGFDettaglio.Enabled = False
            rbnGFDettaglioL.Enabled = False
            rbnGFduplicaVoce.Enabled = False
            GF.tabEditor.Visible = False
            '-----------------------------

        End If

        ' The ribbon spinners copy the current distanzaGOTO and distanzaCommenti values each time
        ' the editor opens.
        rbnGFnbGOTO.Value = distanzaGOTO
        rbnGFnbNote.Value = distanzaCommenti

    End Sub

    ''' <summary>
    ''' CType needs the active MDI child to be a GestioneFormule; any other form type makes the cast
    ''' throw. The selection is cleared only when CloseProcedure returns True, but the selector and
    ''' the Nuova Voce button are restored either way.
    ''' </summary>
    Private Sub rbnGFchiudi_Click(sender As System.Object, e As System.EventArgs) Handles rbnGFchiudi.Click
        If CType(ActiveMdiChild, GestioneFormule).CloseProcedure(sender, e) Then
            Covo = 0
            ' saving is True only while the selector's Covo is reset to 0, and goes back to False
            ' right after.
            saving = True
            SelettoreCovDev1.Covo = Covo
            SelettoreCovDev1.Enabled = True
            saving = False
        End If
        SelettoreCovDev1.Visible = True
        rbnGFnuovaVoce.Enabled = True
        txtNuovaVoce.Visible = False
        Call SelettoreErogMain()
    End Sub

    ''' <summary>
    ''' Creates a new voce: the NuovaVoce dialog supplies its code and description, and a non-empty
    ''' description reloads the dataset and puts the editor into new-voce mode. The ribbon then
    ''' allows only save or cancel ("Annulla Voce") until the voce is saved.
    ''' </summary>
    Private Sub rbnGFnuovaVoce_Click(sender As System.Object, e As System.EventArgs) Handles rbnGFnuovaVoce.Click

        Dim form As GestioneFormule = ActiveMdiChild
        Dim nuovaVoce As New NuovaVoce
        Using nuovaVoce
            nuovaVoce.ShowDialog()
        End Using
        If nuovaVoce.Nuova_Descr <> "" Then
            form.caricaDataset()
            form.p_NuovaVoceFlag = True
            form.tabEditor.Visible = True
            RibbonGroup6.Enabled = True
            RibbonGroup8.Enabled = True
            rbnGFsalva.Enabled = True
            RibbonTab5.Enabled = True
            rbnGFDettaglio.Enabled = False
            rbnGFDettaglioL.Enabled = False
            rbnGFduplicaVoce.Enabled = False
            rbnGFeliminaV.Text = "Annulla Voce"
            rbnGFnuovaVoce.Enabled = False
        End If
        ' This block depends on the form's new-voce flag, which was just set above when a
        ' description was given. The block swaps the selector for the text showing "code -
        ' description" and clears the header and code before the new Covo is set.
        If form.p_NuovaVoceFlag Then
            SelettoreCovDev1.Visible = False
            SelettoreCovDev1.Enabled = False
            txtNuovaVoce.Visible = True
            txtNuovaVoce.Text = nuovaVoce.Nuova_Voce & " - " & nuovaVoce.Nuova_Descr

            form.pulisciTestata()
            form.fctbCodice.Clear()
            form.txtDescrizione.Text = nuovaVoce.Nuova_Descr
            Covo = nuovaVoce.Nuova_Voce
            form.GFCovo = Covo
        End If

    End Sub

    ''' <summary>
    ''' Salva_Click returns True on success. The selected Covo is read before init(CodE) and written
    ''' back after it, so the same voce is reselected and refreshed with Aggiorna. The button texts
    ''' go back to normal mode.
    ''' </summary>
    Private Sub rbnGFsalva_Click(sender As System.Object, e As System.EventArgs) Handles rbnGFsalva.Click
        If CType(ActiveMdiChild, GestioneFormule).Salva_Click(sender, e) Then

            Dim cov As Integer = SelettoreCovDev1.Covo
            SelettoreCovDev1.init(CodE)
            SelettoreCovDev1.Visible = True
            SelettoreCovDev1.Enabled = True
            SelettoreCovDev1.Covo = cov
            SelettoreCovDev1.Aggiorna()
            txtNuovaVoce.Visible = False
            rbnGFnuovaVoce.Enabled = True
            rbnGFeliminaV.Text = "Elimina Voce"
        End If
    End Sub

    Private Sub rbnGFesportaV_Click(sender As System.Object, e As System.EventArgs) Handles rbnGFesportaV.Click
        CType(ActiveMdiChild, GestioneFormule).EsportaVoceInFile_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Exports a group of voci into one file; work starts only when the EsportaVoci dialog leaves
    ''' dialogReturn at 1. Each voce is selected in turn so that creaFiledaEsportare writes that
    ''' voce. All parts are joined inside one &lt;Voci&gt; element, and the previous Covo is
    ''' restored afterwards.
    ''' </summary>
    Private Sub rbnGFesportaG_Click(sender As System.Object, e As System.EventArgs) Handles rbnGFesportaG.Click
        Dim form As GestioneFormule = ActiveMdiChild
        Try

            Dim oldCovo As Integer = Covo
            Dim gruppoVociEsportate As String = ""
            Dim esportaFileForm As New EsportaVoci
            esportaFileForm.ShowDialog()
            Dim voce As String = ""

            If dialogReturn = 1 Then
                gruppoVociEsportate = "<Voci>"
                For i As Integer = 0 To esportaFileForm.Voci.Count - 1
                    voce = esportaFileForm.Voci.Item(i)
                    ' The voce code is the text before the first space, so an entry "0012 -
                    ' Stipendio" gives "0012". An entry with no space makes Substring throw, which
                    ' the Catch below reports.
                    voce = voce.Substring(0, voce.IndexOf(" "))
                    SelettoreCovDev1.Covo = voce
                    SelettoreCovDev1.Aggiorna()
                    Covo = voce
                    form.GFCovo = Covo
                    gruppoVociEsportate = gruppoVociEsportate & form.creaFiledaEsportare()
                Next
                gruppoVociEsportate = gruppoVociEsportate & "</Voci>"

                Covo = oldCovo
                SelettoreCovDev1.Covo = Covo

                Dim saveFileDialog As New SaveFileDialog
                saveFileDialog.InitialDirectory = System.Environment.CurrentDirectory
                saveFileDialog.Filter = "GALRIRA (*.lap)|*.lap"
                ' The suggested file name includes the erogante code, so CodE 12 gives
                ' "E012_Voci_Galrira.lap".
                saveFileDialog.FileName = "E" & Format(CodE, "000") & "_Voci_Galrira"
                If (saveFileDialog.ShowDialog(Me)) = Windows.Forms.DialogResult.OK Then
                    Dim filename As String = saveFileDialog.FileName

                    Dim percorso As String = saveFileDialog.FileName
                    Try
                        ' The old file is deleted first because the writer below opens in append
                        ' mode. If the delete fails, the error is ignored and the new text is
                        ' added after the old content.
                        File.Delete(percorso)
                    Catch
                    End Try

                    Dim str As New StreamWriter(percorso, True)
                    str.WriteLine(gruppoVociEsportate)
                    str.Close()
                End If
            End If
            ' dialogReturn goes back to 0 after every run without an exception, so the next export
            ' waits for a fresh confirmation.
            dialogReturn = 0
        Catch exc As System.Exception
            MsgBox(exc.Message & " GestioneFormule - EsportaGruppoDaFile_Click", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Imports one voce from a .lap file into the editor. The form's p_textReady and p_textLoaded
    ''' flags stay False while the import runs and are set back to True afterwards, also when the
    ''' user cancels or the read fails.
    ''' </summary>
    Private Sub rbnGFimportaV_Click(sender As System.Object, e As System.EventArgs) Handles rbnGFimportaV.Click

        Dim form As GestioneFormule = ActiveMdiChild
        Try
            form.p_textReady = False
            form.p_textLoaded = False
            Dim openFileDialog As New OpenFileDialog
            openFileDialog.Filter = "GALRIRA (*.lap)|*.lap"
            openFileDialog.Title = "Seleziona un file da importare"
            If (openFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Dim fs As Stream = Nothing
                Try
                    ' The stream only shows that the file can be opened; the text is read again by
                    ' name, and the Finally always closes the stream.
                    fs = openFileDialog.OpenFile()
                    If (fs IsNot Nothing) Then
                        Dim text As String = My.Computer.FileSystem.ReadAllText(openFileDialog.FileName)

                        ' The file must start with "<Voce>". Text shorter than six characters
                        ' makes Substring throw, and the Catch below reports it.
                        If text.Substring(0, 6) = "<Voce>" Then
                            Dim voce As String = xmlExtractorData(text, "CoVo", False)
                            Dim descrizione As String = xmlExtractorData(text, "Descrizione", False)
                            ' The code is formatted to four digits, so "12" becomes "0012", and a
                            ' missing CoVo becomes "0000". FindString matches from the start of a
                            ' combo entry, so the voce must already be listed as "0012 - ..." or "
                            ' - 0012...".
                            voce = Format(Val(Nz(voce, 0)), "0000")
                            If (SelettoreCovDev1.cmbcovo.FindString(voce & " - ") <> -1) Or (SelettoreCovDev1.cmbcovo.FindString(" - " & voce) <> -1) Then
                                form.pulisciTestata()
                                form.fctbCodice.Clear()
                                form.importaDaFile(text)
                            Else
                                MsgBox("Il File non contiene una Voce compatibile", MsgBoxStyle.Exclamation)
                            End If
                        Else
                            MsgBox("Il File non contiene una Voce compatibile", MsgBoxStyle.Exclamation)

                        End If
                    End If
                Catch Ex As Exception
                    MsgBox("Cannot read file from disk. Original error: " & Ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    ' Check this again, since we need to make sure we didn't throw an exception on open.
                    If (fs IsNot Nothing) Then
                        fs.Close()
                    End If
                End Try
            End If
            form.p_textReady = True
            form.p_textLoaded = True
        Catch exc As System.Exception
            MsgBox(exc.Message & " GestioneFormule - EsportaGruppoDaFile_Click", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Imports one or more voci, each split out by ImportaVoci.daImportare. Every voce whose
    ''' CodErogante matches the current CodE is loaded into the editor. A voce already in the
    ''' selector is selected; any other is set up as a new voce. A voce for another erogante only
    ''' shows a message and is skipped.
    ''' </summary>
    Private Sub rbnGFimportaG_Click(sender As System.Object, e As System.EventArgs) Handles rbnGFimportaG.Click
        Dim form As GestioneFormule = ActiveMdiChild
        Dim openFileDialog As New OpenFileDialog
        openFileDialog.Filter = "GALRIRA (*.lap)|*.lap"
        openFileDialog.Title = "Seleziona un file da importare"
        form.p_textReady = False
        If (openFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Try
                Dim fs As Stream = openFileDialog.OpenFile()
                If (fs IsNot Nothing) Then
                    fs.Close()
                    Dim text As String = My.Computer.FileSystem.ReadAllText(openFileDialog.FileName)
                    If ((text.Substring(0, 6) = "<Voci>") Or (text.Substring(0, 6) = "<Voce>")) Then
                        Dim importaGruppoForm As New ImportaVoci
                        importaGruppoForm.init(text)
                        Dim voce As String
                        Dim descrizione As String
                        Dim condivisione As Boolean = False
                        Dim annulla As Boolean = False
                        Dim codErogante As Integer
                        For i As Integer = 0 To importaGruppoForm.daImportare.Count - 1
                            text = importaGruppoForm.daImportare.Item(i)
                            ' A CodErogante that is not numeric cannot be converted to Integer;
                            ' the Catch reports it and the remaining voci are not imported.
                            codErogante = xmlExtractorData(text, "CodErogante", False)
                            voce = xmlExtractorData(text, "CoVo", False)
                            descrizione = xmlExtractorData(text, "Descrizione", False)
                            voce = Format(Val(Nz(voce, 0)), "0000")

                            If (codErogante = CodE) Then
                                If annulla = False Then
                                    ' FindStringExact needs the whole entry "code - description"
                                    ' or "description - code" to match, ignoring case. A code
                                    ' listed with a different description is treated as a new
                                    ' voce.
                                    If (SelettoreCovDev1.cmbcovo.FindStringExact(voce & " - " & descrizione) <> -1) Or _
                                       (SelettoreCovDev1.cmbcovo.FindStringExact(descrizione & " - " & voce) <> -1) Then
                                        SelettoreCovDev1.Covo = voce
                                        Covo = voce
                                    Else
                                        SelettoreCovDev1.Enabled = False
                                        SelettoreCovDev1.Visible = False
                                        txtNuovaVoce.Visible = True
                                        txtNuovaVoce.Text = voce & " - " & descrizione
                                        form.p_NuovaVoceFlag = True

                                        form.GFCovo = voce
                                        form.txtDescrizione.Text = descrizione


                                    End If

                                    form.pulisciTestata()
                                    form.fctbCodice.Clear()

                                    form.importaDaFile(text)
                                    If condivisione = False Then
                                        Dim condivisioneVoceForm As New SalvaVociImportate
                                        condivisioneVoceForm.init(voce & " - " & descrizione)
                                        ' "n" loads the voce without saving it, and "s" saves this
                                        ' voce only. "t" saves this voce and every later one
                                        ' without asking again. "z" stops: later voci are skipped,
                                        ' and the current one stays in the editor unsaved.
                                        Dim scelta As String = condivisioneVoceForm.scelta
                                        Select Case scelta
                                            Case "n"
                                            Case "s"
                                                form.Salva_Click(sender, e)
                                            Case "t"
                                                form.Salva_Click(sender, e)
                                                condivisione = True
                                            Case "z"
                                                annulla = True
                                        End Select
                                    Else
                                        form.Salva_Click(sender, e)
                                    End If

                                End If
                            Else
                                MsgBox("Codice Erogante non compatibile", MsgBoxStyle.Exclamation)
                            End If
                        Next
                    Else
                        MsgBox("Il File non contiene un gruppo Voci compatibile", MsgBoxStyle.Exclamation)
                    End If
                End If
            Catch Ex As Exception
                MsgBox(Ex.Message & " GestioneFormule - ImportaGruppoDaFile_Click", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub
End Class
