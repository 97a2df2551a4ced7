' Drives the main window's startup and the report commands on its ribbon. On load it stops a
' second instance, shows a splash for at least three seconds and optionally runs the update check.
' It then reads the preferred company from the database and centres the intro panel before showing
' the form. Tab changes show or hide the general selector. Each report button builds an ordered
' list of SQL SELECT strings and passes it to CallVisualizzaReport, together with a report name, a
' .flxr file under PercorsoReports and a title. Artist reports first ask for a selection, and
' period reports can filter on one chosen month.
Imports C1.Win.C1Ribbon
Imports FeniceUC
Imports APWUtility

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Folder of the .flxr report layouts, resolved from the startup folder when the form is built;
    ''' every report handler below appends a file name to it.
    ''' </summary>
    Private PercorsoReports As String = Application.StartupPath & "\Reports"
    Private WithEvents frmAgg_sd As frmAggiungi

    ''' <summary>
    ''' InitializeComponent must run before anything else touches the designer controls (P_Intro,
    ''' CSelettore, C1Ribbon1) used by the handlers below.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Startup runs in a fixed order: instance check, hide, splash, update check, selector and
    ''' layout setup, database read, minimum splash time, then Show. Everything heavy happens while
    ''' the form is hidden.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' End stops the process at once, so nothing below runs for the second instance, not
            ' even the start event.
            If Sistema.PrevInstance(Diagnostics.Process.GetCurrentProcess.ProcessName) Then '   per impedire di aprire + istanze dell'applicazione
                End
            End If
            ' The form is hidden until the end of the load so that only the splash is visible
            ' while the slower steps below run.
            Me.Hide()
            ' The start event is logged before any of the later steps can fail, so the log records
            ' the attempt even when the load ends in the Catch.
            RegistraEvento(E_Eventi.Reg_Avvio, "", "", "", "", "", False)
            '   necessario qua x visualizzare lo splash prima del form principale
            fSplash = New frmSplash

            ' amb is read right after VerificaAggiornamenti; when it comes back True, the
            ' application ends before the main window ever appears.
            Dim amb As Boolean
            fSplash.Init(VersioneApplicazione, My.Application.Info.Copyright, My.Resources.splash3_senzalogo, My.Resources.logo245x67_ombra, My.Resources.CompanyLogo, My.Resources.logo_fenice2, "", Nothing)

            ' t1 marks when the splash became visible. The wait loop further down measures the
            ' three-second minimum from here.
            Dim t1 As Date

            t1 = Now

            ' Maximizing here, while hidden, gives Me.Size its final value before the intro panel
            ' is centred a few lines below.
            Me.WindowState() = FormWindowState.Maximized

            ' The update check runs unless the DEBUG/NOAGGIORNA key in the INI read from the
            ' executable path holds a true value. The default "0" converts to False, so a missing
            ' key means the check runs.
            If Not CBool(Ini_Log_File.INIRead(Application.ExecutablePath, "DEBUG", "NOAGGIORNA", "0", "")) Then
                ' The wait cursor covers the update check. If VerificaAggiornamenti throws, the
                ' Catch below runs and the Default cursor line is skipped.
                Cursor = Cursors.WaitCursor
                Dim a As New clsAggiornamenti
                a.VerificaAggiornamenti(AbilitazioniNomeUtente(), AbilitazioniChiave(),
             109, VersioneApplicazione, "http://www.updates-server.example/aggiornamenti/ZalsaNix/aggiornamenti/",
             m_NonRicordareAggiornamento, 0, False, amb)
                If amb = True Then End
                Cursor = Cursors.Default
            End If

            '   inizializza i dati del Selettore Generale
            CSelettore.Init()
            ' The selector is placed at a fixed point; only its visibility changes later, in
            ' C1Ribbon1_TabIndexChanged.
            CSelettore.Location = New Point(550, 51)

            ' Same centring as in frmMain_ResizeEnd, done once here because the form has just been
            ' maximized. The 25 removed from the panel height is added back to y, so the panel
            ' sits 25 pixels lower than true centre.
            Dim w_block = P_Intro.Size.Width                '   Horizontal size of the block
            Dim h_block = P_Intro.Size.Height - 25          '   Vertical size of the block
            Dim w_form = Me.Size.Width                      '   Horizontal size of the form
            Dim h_form = Me.Size.Height                     '   Vertical size
            ' The division gives a Double, which is converted to Integer. Example: form 1200 wide
            ' and panel 400 wide give x = 600 - 200 - 7 = 393.
            Dim x As Integer = (w_form / 2) - (w_block / 2) - 7        '   Width of free space that we need to divide by 2
            Dim y As Integer = (h_form / 2) - (h_block / 2) - 7        '   Height of free space

            P_Intro.Location = New Point(x, y + 25)

            ' The adapter gets the user's connection string before any query. Each of the next two
            ' lines calls GetDataPreferito again and reads only the first row.
            Dim taEroganti As New DataSet1TableAdapters.ErogantiTableAdapter
            taEroganti.Connection.ConnectionString = GlobUtente.ConStr
            ' If GetDataPreferito returns no rows, Rows(0) throws and control jumps to the Catch,
            ' leaving the preferred codes unset.
            CodicePreferito = taEroganti.GetDataPreferito.Rows(0).Item("CodiceAzienda")
            PiCfPreferito = taEroganti.GetDataPreferito.Rows(0).Item("PiCf")

            Me.Text &= " - " & Application.ProductVersion

            '   attende il tempo minimo di 3 secondi per lo splash
            Do While t1.AddSeconds(3) >= Now
            Loop

            ' The splash is closed and the reference cleared, so the Catch block's null test knows
            ' there is nothing left to close.
            fSplash.Close()
            fSplash = Nothing

            'necessario fare tutto prima cosi l'utente su computer lenti non vede uno sfarfallio del form...

            Me.RibbonLabel1.Text = "Licenza: " & Proprietario & " - Utente: " & GlobUtente.name & " - Server: " & GlobUtente.svr
            ' Show happens last, after the status label is filled, so the window first appears
            ' fully prepared.
            Me.Show()

        Catch ex As Exception
            ' The splash may still be open if an earlier step threw; closing it here stops it from
            ' staying on screen over the error message.
            If fSplash IsNot Nothing Then
                fSplash.Close()
                fSplash = Nothing
            End If
            ' The error is shown to the user and also logged as a generic error with the method
            ' name, and the last flag is True here, unlike the start event.
            MsgBox("Form1_Load - frmMain" & ControlChars.CrLf & ex.Message)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "Form1_Load - frmMain", ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every resize and on MaximizedBoundsChanged, keeping P_Intro centred with the same
    ''' formula as the load. Example: height 800 and panel height 325 give h_block 300, y = 400 -
    ''' 150 - 7 = 243, placed at 268.
    ''' </summary>
    Private Sub frmMain_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.Resize, MyBase.MaximizedBoundsChanged
        Dim w_block = P_Intro.Size.Width                '   Horizontal size of the block
        Dim h_block = P_Intro.Size.Height - 25          '   Vertical size of the block
        Dim w_form = Me.Size.Width                      '   Horizontal size of the form
        Dim h_form = Me.Size.Height                     '   Vertical size
        Dim x As Integer = (w_form / 2) - (w_block / 2) - 7        '   Width of free space that we need to divide by 2
        Dim y As Integer = (h_form / 2) - (h_block / 2) - 7        '   Height of free space
        P_Intro.Location = New Point(x, y + 25)
    End Sub

    Private Sub hideIntro()
        P_Intro.Visible = False
    End Sub

    Private Sub showIntro()
        P_Intro.Visible = True
    End Sub

    ''' <summary>
    ''' Only tabs at index 3, 4 and 5 use the selector; for those its values are reloaded on each
    ''' switch, so data changed on other tabs shows up. Any other index hides it.
    ''' </summary>
    Private Sub C1Ribbon1_TabIndexChanged(sender As Object, e As EventArgs) Handles C1Ribbon1.SelectedTabChanged
        Select Case C1Ribbon1.SelectedTabIndex
            Case 3  ' Anagrafica
                CSelettore.Visible = True
                CSelettore.ricaricaValori()

            Case 4  ' Rendicontazione
                CSelettore.Visible = True
                CSelettore.ricaricaValori()

            Case 5  '   Elaborazioni
                CSelettore.Visible = True
                CSelettore.ricaricaValori()

            Case Else
                '   Home
                CSelettore.Visible = False

        End Select
    End Sub

    ''' <summary>
    ''' The three registry buttons only delegate to CallAna* routines.
    ''' </summary>
    Private Sub rb_AdL_AnaCantanti_Click(sender As Object, e As EventArgs) Handles rb_AdL_AnaCantanti.Click
        CallAnaCantanti()
    End Sub

    Private Sub rb_AdL_AnaBrani_Click(sender As Object, e As EventArgs) Handles rb_AdL_AnaBrani.Click
        CallAnaBrani()
    End Sub

    Private Sub rb_AdL_AnaLabelCopy_Click(sender As Object, e As EventArgs) Handles rb_AdL_AnaLabelCopy.Click
        CallAnaLabelCopy()
    End Sub

    ''' <summary>
    ''' Artist report with songs and label copies. The artist list is filled by
    ''' frmSelezioneArtisti.Init; an empty list ends the handler with no report.
    ''' </summary>
    Private Sub rb_AdL_ReportArtBa_Click(sender As Object, e As EventArgs) Handles rb_AdL_ArtBa.Click
        Dim CoFi_Lista As String = ""
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""
        Dim SelArtisti As New frmSelezioneArtisti
        Dim Titolo As String = "", NomeFiltro As String = ""
        SelArtisti.Init(CoFi_Lista, Titolo, NomeFiltro, False)
        If CoFi_Lista = "" Then
            Exit Sub
        End If
        ' CASE ISNULL shows the pseudonym when one is set and falls back to surname plus name when
        ' it is NULL or empty. Example: Pseudonimo NULL, Cogd "X", Nomd "Y" gives "X Y".
        Select_TMP = "SELECT DISTINCT Cantanti.CoFi, CASE ISNULL(Cantanti.Pseudonimo, '') WHEN '' THEN Cantanti.Cogd + ' ' + Cantanti.Nomd ELSE Cantanti.Pseudonimo END as Pseudonimo,"
        Select_TMP &= " Cantanti.Cogd + ' ' + Cantanti.Nomd as CognomeNome, CO_Anagrafica.Comune, Cantanti.Sesso, Cantanti.dNascita"
        Select_TMP &= " FROM  Cantanti, CO_Anagrafica"
        Select_TMP &= " WHERE CO_Anagrafica.Codice = Cantanti.Cona"
        ' CoFi_Lista is spliced in as written, so it must already be a comma-separated list of SQL
        ' literals for the IN clause.
        Select_TMP &= " AND Cantanti.CoFi IN (" & CoFi_Lista & ")"
        Select_TMP &= " ORDER BY Pseudonimo, CognomeNome;"
        Select_SP.Add(Select_TMP)

        ' The song and label-copy queries are not filtered by the selection and return every row
        ' of their join. Queries are added in the order artists, songs, label copies.
        Select_TMP = "SELECT DISTINCT BraniCantanti.CoFi, BraniCantanti.ISRC, Brani.Data, Brani.ISRC, Brani.Titolo"
        Select_TMP &= " FROM (Brani INNER JOIN BraniCantanti ON Brani.ISRC = BraniCantanti.ISRC) "
        Select_TMP &= " ORDER BY Brani.Titolo"

        Select_SP.Add(Select_TMP)

        Select_TMP = "SELECT LabelCopy.Titolo, LabelCopy.CodLabelCopy, LabelCopyBrani.ISRC, LabelCopy.Data"
        Select_TMP &= " FROM LabelCopyBrani INNER JOIN LabelCopy ON LabelCopyBrani.CodLabelCopy = LabelCopy.CodLabelCopy"
        Select_SP.Add(Select_TMP)

        CallVisualizzaReport("ElencoArtistiB", PercorsoReports & "\B_ElencoArtistiB.flxr", Select_SP, "Elenco Artisti - Brani")
    End Sub

    ''' <summary>
    ''' Same report and layout as the previous handler. The inner join with BraniCantanti keeps only
    ''' artists who have at least one song, and DISTINCT folds the repeated rows the join produces.
    ''' </summary>
    Private Sub rb_AdL_ReportArtBb_Click(sender As Object, e As EventArgs) Handles rb_AdL_ArtBb.Click
        Dim CoFi_Lista As String = ""
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""
        Dim SelArtisti As New frmSelezioneArtisti
        Dim Titolo As String = "", NomeFiltro As String = ""
        SelArtisti.Init(CoFi_Lista, Titolo, NomeFiltro, False)
        If CoFi_Lista = "" Then
            Exit Sub
        End If
        Select_TMP = "SELECT DISTINCT dbo.Cantanti.CoFi, CASE ISNULL(Cantanti.Pseudonimo, '') WHEN '' THEN Cantanti.Cogd + ' ' + Cantanti.Nomd ELSE Cantanti.Pseudonimo END AS Pseudonimo,"
        Select_TMP &= " dbo.Cantanti.Cogd + ' ' + dbo.Cantanti.Nomd AS CognomeNome, dbo.CO_Anagrafica.Comune, dbo.Cantanti.Sesso, dbo.Cantanti.dNascita"
        Select_TMP &= " From            dbo.Cantanti INNER JOIN"
        Select_TMP &= "                              dbo.CO_Anagrafica On dbo.Cantanti.Cona = dbo.CO_Anagrafica.Codice INNER JOIN"
        Select_TMP &= "                              dbo.BraniCantanti On dbo.Cantanti.CoFi = dbo.BraniCantanti.CoFi"
        Select_TMP &= "              WHERE			dbo.Cantanti.CoFi In (Select CoFi FROM dbo.BraniCantanti)"
        Select_TMP &= " AND dbo.Cantanti.CoFi IN (" & CoFi_Lista & ")"
        Select_TMP &= "              ORDER BY Pseudonimo, CognomeNome"
        Select_SP.Add(Select_TMP)

        Select_SP.Add("SELECT DISTINCT BraniCantanti.CoFi, BraniCantanti.ISRC, Brani.Data, Brani.ISRC, Brani.Titolo FROM (Brani INNER JOIN BraniCantanti ON Brani.ISRC = BraniCantanti.ISRC) ORDER BY Brani.Titolo;")
        Select_SP.Add("SELECT LabelCopy.Titolo, LabelCopy.CodLabelCopy, LabelCopyBrani.ISRC, LabelCopy.Data FROM LabelCopyBrani INNER JOIN LabelCopy ON LabelCopyBrani.CodLabelCopy = LabelCopy.CodLabelCopy")

        CallVisualizzaReport("ElencoArtistiB", PercorsoReports & "\B_ElencoArtistiB.flxr", Select_SP, "Elenco Artisti - Brani")
    End Sub

    ''' <summary>
    ''' Output variant of the artists-songs report: the layout is B_ElencoArtistiB_Output.flxr, and
    ''' the third query reads Output amounts instead of label copies.
    ''' </summary>
    Private Sub rb_AdL_ReportArtBc_Click(sender As Object, e As EventArgs) Handles rb_AdL_ArtBc.Click
        Dim CoFi_Lista As String = ""
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""
        Dim SelArtisti As New frmSelezioneArtisti
        Dim Titolo As String = "", NomeFiltro As String = ""
        SelArtisti.Init(CoFi_Lista, Titolo, NomeFiltro, False)
        If CoFi_Lista = "" Then
            Exit Sub
        End If
        Select_TMP = "SELECT DISTINCT Cantanti.CoFi, CASE ISNULL(Cantanti.Pseudonimo, '') WHEN '' THEN Cantanti.Cogd + ' ' + Cantanti.Nomd ELSE Cantanti.Pseudonimo END AS Pseudonimo, "
        Select_TMP &= "              Cantanti.Cogd + ' ' + Cantanti.Nomd AS CognomeNome, CO_Anagrafica.Comune, Cantanti.Sesso, Cantanti.dNascita"
        Select_TMP &= "     FROM            Cantanti INNER JOIN"
        Select_TMP &= "              CO_Anagrafica On Cantanti.Cona = CO_Anagrafica.Codice INNER JOIN"
        Select_TMP &= "              BraniCantanti ON Cantanti.CoFi = BraniCantanti.CoFi RIGHT OUTER JOIN"
        Select_TMP &= "              Output On Cantanti.CoFi = Output.CoFi"
        Select_TMP &= "     WHERE        (Cantanti.CoFi IN"
        Select_TMP &= "(SELECT        CoFi"
        Select_TMP &= "                                    FROM            BraniCantanti AS BraniCantanti_1))"
        Select_TMP &= " AND Cantanti.CoFi IN (" & CoFi_Lista & ")"
        Select_TMP &= "     ORDER BY Pseudonimo, CognomeNome"
        Select_SP.Add(Select_TMP)

        ' The right outer join keeps every Output row; the song columns are NULL where no song
        ' matches.
        Select_SP.Add("SELECT DISTINCT BraniCantanti.CoFi, BraniCantanti.ISRC, Brani.Data, Brani.Titolo
                        FROM            dbo.Brani INNER JOIN
                         dbo.BraniCantanti ON dbo.Brani.ISRC = dbo.BraniCantanti.ISRC RIGHT OUTER JOIN
                         dbo.Output ON dbo.Brani.ISRC = dbo.Output.ISRC
                        ORDER BY dbo.Brani.Titolo")
        Select_SP.Add("SELECT ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Periodo, Fascia FROM Output")

        CallVisualizzaReport("ElencoArtistiB", PercorsoReports & "\B_ElencoArtistiB_Output.flxr", Select_SP, "Elenco Artisti - Brani")
    End Sub

    ''' <summary>
    ''' Artist report built around label copies. Artist data comes first, then the label copies per
    ''' artist from VW_ArtistiLabelCopy, then the songs linked to each label copy.
    ''' </summary>
    Private Sub rb_AdL_ReportArtLCa_Click(sender As Object, e As EventArgs) Handles rb_AdL_ArtLCa.Click
        Dim CoFi_Lista As String = ""
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""
        Dim SelArtisti As New frmSelezioneArtisti
        Dim Titolo As String = "", NomeFiltro As String = ""
        SelArtisti.Init(CoFi_Lista, Titolo, NomeFiltro, False)
        If CoFi_Lista = "" Then
            Exit Sub
        End If
        Select_TMP = "SELECT DISTINCT Cantanti.CoFi, CASE ISNULL(Cantanti.Pseudonimo, '')	WHEN '' THEN Cantanti.Cogd + ' ' + Cantanti.Nomd ELSE Cantanti.Pseudonimo END as Pseudonimo,"
        Select_TMP &= " Cantanti.Cogd + ' ' + Cantanti.Nomd as CognomeNome, CO_Anagrafica.Comune, Cantanti.Sesso, Cantanti.dNascita"
        Select_TMP &= " FROM  Cantanti, CO_Anagrafica"
        Select_TMP &= " WHERE CO_Anagrafica.Codice = Cantanti.Cona"
        Select_TMP &= " AND Cantanti.CoFi In (" & CoFi_Lista & ")"
        Select_TMP &= " ORDER BY Pseudonimo, CognomeNome;"
        Select_SP.Add(Select_TMP)

        Select_SP.Add("Select DISTINCT CoFi, CodLabelCopy, Titolo, Data, TipoSupporto FROM VW_ArtistiLabelCopy ORDER BY Titolo;")
        Select_SP.Add("Select DISTINCT BraniCantanti.CoFi, Brani.Data, Brani.ISRC, Brani.Titolo, LabelCopyBrani.CodLabelCopy FROM Brani INNER JOIN BraniCantanti On Brani.ISRC = BraniCantanti.ISRC INNER JOIN LabelCopyBrani On Brani.ISRC = LabelCopyBrani.ISRC ORDER BY Brani.Titolo")

        CallVisualizzaReport("ElencoArtistiLC", PercorsoReports & "\B_ElencoArtistiLC.flxr", Select_SP, "Elenco Artisti - LabelCopy")
    End Sub

    ''' <summary>
    ''' Like the previous handler, but the artist query keeps only selected artists who have a song
    ''' that appears in LabelCopyBrani.
    ''' </summary>
    Private Sub rb_AdL_ReportArtLCb_Click(sender As Object, e As EventArgs) Handles rb_AdL_ArtLCb.Click
        Dim CoFi_Lista As String = ""
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""
        Dim SelArtisti As New frmSelezioneArtisti
        Dim Titolo As String = "", NomeFiltro As String = ""
        SelArtisti.Init(CoFi_Lista, Titolo, NomeFiltro, False)
        If CoFi_Lista = "" Then
            Exit Sub
        End If
        Select_TMP = "Select DISTINCT dbo.Cantanti.CoFi, Case ISNULL(Cantanti.Pseudonimo, '') WHEN '' THEN Cantanti.Cogd + ' ' + Cantanti.Nomd ELSE Cantanti.Pseudonimo END AS Pseudonimo,"
        Select_TMP &= " dbo.Cantanti.Cogd + ' ' + dbo.Cantanti.Nomd AS CognomeNome, dbo.CO_Anagrafica.Comune, dbo.Cantanti.Sesso, dbo.Cantanti.dNascita"
        Select_TMP &= " From dbo.Cantanti INNER Join"
        Select_TMP &= " dbo.CO_Anagrafica ON dbo.Cantanti.Cona = dbo.CO_Anagrafica.Codice INNER JOIN"
        Select_TMP &= " dbo.BraniCantanti ON dbo.Cantanti.CoFi = dbo.BraniCantanti.CoFi INNER JOIN"
        Select_TMP &= " dbo.LabelCopyBrani ON dbo.BraniCantanti.ISRC = dbo.LabelCopyBrani.ISRC"
        Select_TMP &= " WHERE dbo.Cantanti.CoFi in (SELECT CoFi FROM dbo.BraniCantanti WHERE ISRC in (SELECT ISRC FROM LabelCopyBrani))"
        Select_TMP &= " AND Cantanti.CoFi In (" & CoFi_Lista & ")"
        Select_TMP &= " ORDER BY Pseudonimo, CognomeNome"
        Select_SP.Add(Select_TMP)

        Select_SP.Add("SELECT DISTINCT CoFi, CodLabelCopy, Titolo, Data, TipoSupporto FROM VW_ArtistiLabelCopy ORDER BY Titolo;")
        Select_SP.Add("SELECT DISTINCT BraniCantanti.CoFi, Brani.Data, Brani.ISRC, Brani.Titolo, LabelCopyBrani.CodLabelCopy FROM Brani INNER JOIN BraniCantanti ON Brani.ISRC = BraniCantanti.ISRC INNER JOIN LabelCopyBrani ON Brani.ISRC = LabelCopyBrani.ISRC ORDER BY Brani.Titolo")

        CallVisualizzaReport("ElencoArtistiLC", PercorsoReports & "\B_ElencoArtistiLC.flxr", Select_SP, "Elenco Artisti - LabelCopy")
    End Sub

    ''' <summary>
    ''' Lists every artist with no selection step, so one query is enough for B_ElencoArtisti.flxr.
    ''' </summary>
    Private Sub rb_AdL_ReportSoloArtisti_Click(sender As Object, e As EventArgs) Handles rb_AdL_SoloArtisti.Click
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""

        Select_TMP = "SELECT DISTINCT Cantanti.CoFi, CASE ISNULL(Cantanti.Pseudonimo, '')	WHEN '' THEN Cantanti.Cogd + ' ' + Cantanti.Nomd ELSE Cantanti.Pseudonimo END as Pseudonimo,"
        Select_TMP &= " Cantanti.Cogd + ' ' + Cantanti.Nomd as CognomeNome, CO_Anagrafica.Comune, Cantanti.Sesso, Cantanti.dNascita"
        Select_TMP &= " FROM  Cantanti, CO_Anagrafica"
        Select_TMP &= " WHERE CO_Anagrafica.Codice = Cantanti.Cona"
        Select_TMP &= " ORDER BY Pseudonimo, CognomeNome;"

        Select_SP.Add(Select_TMP)

        CallVisualizzaReport("ElencoArtisti", PercorsoReports & "\B_ElencoArtisti.flxr", Select_SP, "Elenco Artisti")
    End Sub

    ''' <summary>
    ''' Song report: all songs, then the singers of each song, then the history rows from
    ''' VW_StoricoBrani with their label-copy title, sorted by title and then by PeriodoDal.
    ''' </summary>
    Private Sub rb_AdL_ReportEB_Rilevazioni_Click(sender As Object, e As EventArgs) Handles rb_AdL_ReportEB_Rilevazioni.Click
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""

        Select_TMP = "SELECT DISTINCT Brani.ISRC, Brani.Data, Brani.Titolo, Brani.IgnoraElaborazione FROM  Brani ORDER BY Brani.Titolo;"
        Select_SP.Add(Select_TMP)

        Select_SP.Add("SELECT DISTINCT BraniCantanti.ISRC, BraniCantanti.CoFi, Cantanti.CoFi as CofiCantanti, Cantanti.Pseudonimo, Cantanti.Cogd + ' ' + Cantanti.Nomd as CognomeNome FROM (Cantanti INNER JOIN BraniCantanti ON Cantanti.CoFi = BraniCantanti.CoFi) ORDER BY Cantanti.Pseudonimo, CognomeNome;")

        Select_SP.Add("SELECT DISTINCT  VW_StoricoBrani.ID, VW_StoricoBrani.DataInserimento, VW_StoricoBrani.Quantita, VW_StoricoBrani.PeriodoDal, 
                                    VW_StoricoBrani.PeriodoAl, VW_StoricoBrani.CodLabelCopy, LabelCopy.Titolo, VW_StoricoBrani.ISRC
                                    FROM VW_StoricoBrani INNER JOIN LabelCopy ON VW_StoricoBrani.CodLabelCopy = LabelCopy.CodLabelCopy
                                    ORDER BY LabelCopy.Titolo, VW_StoricoBrani.PeriodoDal")
        CallVisualizzaReport("ElencoBrani", PercorsoReports & "\B_ElencoBrani.flxr", Select_SP, "Elenco Brani")
    End Sub

    ''' <summary>
    ''' Output-based song report. The right outer join with no DISTINCT gives one row per Output
    ''' row, so a song repeats once for each of its Output entries.
    ''' </summary>
    Private Sub rb_AdL_ReportEB_Output_Click(sender As Object, e As EventArgs) Handles rb_AdL_ReportEB_Output.Click
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""

        Select_TMP = "SELECT Brani.ISRC, Brani.Data, Brani.Titolo, Brani.IgnoraElaborazione FROM Brani RIGHT OUTER JOIN Output ON Brani.ISRC = Output.ISRC"
        Select_SP.Add(Select_TMP)

        Select_SP.Add("SELECT DISTINCT BraniCantanti.ISRC, BraniCantanti.CoFi, Cantanti.CoFi as CofiCantanti, Cantanti.Pseudonimo, Cantanti.Cogd + ' ' + Cantanti.Nomd as CognomeNome FROM (Cantanti INNER JOIN BraniCantanti ON Cantanti.CoFi = BraniCantanti.CoFi) ORDER BY Cantanti.Pseudonimo, CognomeNome;")

        ' This query reads Output directly, including ID, which keeps rows with the same values
        ' apart.
        Select_SP.Add("SELECT DISTINCT ID, ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Fascia, Periodo FROM Output")
        CallVisualizzaReport("ElencoBrani", PercorsoReports & "\B_ElencoBrani_Output.flxr", Select_SP, "Elenco Brani")
    End Sub

    ''' <summary>
    ''' Label-copy report. The left outer join keeps label copies that have no support type, and
    ''' ISNULL turns their missing description into an empty string.
    ''' </summary>
    Private Sub rb_AdL_ReportELC_Click(sender As Object, e As EventArgs) Handles rb_AdL_ReportELC.Click
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""

        Select_TMP = "SELECT DISTINCT LabelCopy.CodLabelCopy, LabelCopy.Titolo, LabelCopy.Data, ISNULL(Tipi_Supporto.Descrizione, '') as Descrizione " &
                     "FROM LabelCopy LEFT OUTER JOIN dbo.Tipi_Supporto ON dbo.LabelCopy.TipoSupporto = dbo.Tipi_Supporto.Codice"
        Select_SP.Add(Select_TMP)

        Select_TMP = "SELECT DISTINCT LabelCopyBrani.CodLabelCopy, LabelCopyBrani.ISRC, Brani.Data, Brani.ISRC, Brani.Titolo" &
                    " FROM (Brani INNER JOIN LabelCopyBrani ON Brani.ISRC = LabelCopyBrani.ISRC)" &
                    " ORDER BY Brani.Titolo;"
        Select_SP.Add(Select_TMP)

        Select_SP.Add("SELECT DISTINCT VW_RilevamentiAlbum.CodLabelCopy, VW_RilevamentiAlbum.DataInserimento, VW_RilevamentiAlbum.Quantita, VW_RilevamentiAlbum.PeriodoDal, VW_RilevamentiAlbum.PeriodoAl FROM  VW_RilevamentiAlbum;")
        CallVisualizzaReport("ElencoLabelCopy", PercorsoReports & "\B_ElencoLabelCopy.flxr", Select_SP, "Elenco Label Copy")
    End Sub

    ''' <summary>
    ''' Monthly contributions summary, optionally limited to one period chosen in frmPeriodi. If
    ''' either value comes back empty, every period is listed.
    ''' </summary>
    Private Sub rb_AdL_ReportCM_Click(sender As Object, e As EventArgs) Handles rb_AdL_ReportCM_Lista.Click
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""
        Dim Select_Where As String = ""
        Dim Periodo As String = ""
        Dim DallaAl As String = ""
        Dim VPeriodo As String = ""
        Dim VFascia As String = ""
        Dim SelPeriodo As New frmPeriodi
        SelPeriodo.Init(1, Periodo, DallaAl, VPeriodo, VFascia, True)
        ' Both values must be filled. CInt(Periodo) throws on non-numeric text, and Format pads it
        ' to two digits. Example: Periodo "7" and DallaAl "YYYY" give 00/07/YYYY' with the closing
        ' quote already in place.
        If Periodo <> "" And DallaAl <> "" Then
            Select_Where = "00/" & Format(CInt(Periodo), "00") & "/" & DallaAl.Replace("'", "''") & "'"
        End If
        ' Periodo is read as 00/MM/YYYY. SUBSTRING(7,4)+SUBSTRING(4,2) turns 00/07/YYYY into
        ' YYYY07 for sorting, and SUBSTRING(4,7) gives 07/YYYY. Passing '' as the last argument to
        ' the dbo functions means all artists, and each total is the sum of its 0 and 1 partial.
        Select_TMP = "Select SUBSTRING(Periodo, 7, 4) + SUBSTRING(Periodo, 4, 2) As Data, SUBSTRING(Periodo, 4, 7) As Periodo, dbo.ContaArtisti(Periodo ,'') as Artisti, Count(ISRC) as Brani, dbo.ParzialeImponibile(Periodo, 0, '') as ImponibilePrimaReg, dbo.ParzialeImponibile(Periodo, 1, '') as ImponibilePeriodico, (dbo.ParzialeImponibile(Periodo, 0, '') + dbo.ParzialeImponibile(Periodo, 1, '')) as TotaleImponibile, dbo.ParzialeContributi(Periodo, 0, '') as ContributoPrimaReg, dbo.ParzialeContributi(Periodo, 1, '') as ContributoPeriodico, (dbo.ParzialeContributi(Periodo, 0, '') + dbo.ParzialeContributi(Periodo, 1, '')) as TotaleContributo FROM vw_Output "
        If Select_Where <> "" Then
            ' The opening quote comes from this string and the closing one from Select_Where, so
            ' together they make WHERE Periodo = '00/07/YYYY'.
            Select_TMP &= " WHERE Periodo = '" & Select_Where
        End If
        Select_TMP &= " GROUP BY Periodo ORDER BY Data"
        Select_SP.Add(Select_TMP)
        CallVisualizzaReport("ContributiMensili", PercorsoReports & "\B_RiepilogoContribuzioniMensili.flxr", Select_SP, "Riepilogo Contribuzioni Mensili")
    End Sub

    ''' <summary>
    ''' Same period filter as the summary. This handler adds a second query that splits the same
    ''' figures by artist within each period, for the artist-detail layout.
    ''' </summary>
    Private Sub rb_AdL_ReportCM_DA_Click(sender As Object, e As EventArgs) Handles rb_AdL_ReportCM_DA.Click
        Dim Select_SP As New List(Of String)
        Dim Select_TMP As String = ""
        Dim Select_Where As String = ""
        Dim Periodo As String = ""
        Dim DallaAl As String = ""
        Dim VPeriodo As String = ""
        Dim VFascia As String = ""
        Dim SelPeriodo As New frmPeriodi
        SelPeriodo.Init(1, Periodo, DallaAl, VPeriodo, VFascia, True)
        If Periodo <> "" And DallaAl <> "" Then
            Select_Where = "00/" & Format(CInt(Periodo), "00") & "/" & DallaAl.Replace("'", "''") & "'"
        End If
        ' Riepilogo RighieValori, Ripartizione per periodi
        Select_TMP &= " SELECT Periodo, SUBSTRING(Periodo, 7, 4) + SUBSTRING(Periodo, 4, 2) as Data,"
        Select_TMP &= " SUBSTRING(Periodo, 4, 7) as VPeriodo,"
        Select_TMP &= " dbo.ContaArtisti(Periodo,'') as Artisti,"
        Select_TMP &= " Count(ISRC) as Brani,"
        Select_TMP &= " dbo.ParzialeImponibile(Periodo, 0, '') as ImponibilePrimaReg,"
        Select_TMP &= " dbo.ParzialeImponibile(Periodo, 1, '') as ImponibilePeriodico,"
        Select_TMP &= " (dbo.ParzialeImponibile(Periodo, 0, '') + dbo.ParzialeImponibile(Periodo, 1, '')) as TotaleImponibile,"
        Select_TMP &= " dbo.ParzialeContributi(Periodo, 0, '') as ContributoPrimaReg,"
        Select_TMP &= " dbo.ParzialeContributi(Periodo, 1, '') as ContributoPeriodico,"
        Select_TMP &= " dbo.ParzialeContributi(Periodo, 1, '') as ContributoPeriodico,"
        Select_TMP &= " (dbo.ParzialeContributi(Periodo, 0, '') + dbo.ParzialeContributi(Periodo, 1, '')) as TotaleContributo"
        Select_TMP &= " FROM vw_Output "
        If Select_Where <> "" Then
            Select_TMP &= " WHERE Periodo = '" & Select_Where
        End If
        Select_TMP &= " GROUP BY Periodo"
        Select_TMP &= " ORDER BY Data"
        Select_SP.Add(Select_TMP)

        ' Ripartizione per Artisti e Periodo ( 123 )
        Select_TMP = "SELECT 
                    Periodo, 
                    A.CoFi, 
                    Case ISNULL(B.Pseudonimo, '') WHEN '' THEN B.Cogd + ' ' + B.Nomd ELSE B.Pseudonimo END AS Pseudonimo, 
                    B.Cogd + ' ' + B.Nomd as CognomeNome, 
                    SUBSTRING(Periodo, 7, 4) + SUBSTRING(Periodo, 4, 2) as Data,
                    SUBSTRING(Periodo, 4, 7) as VPeriodo,  
                    Count(ISRC) as Brani, 
                    dbo.ParzialeImponibile(Periodo, 0, A.Cofi) as ImponibilePrimaReg, 
                    dbo.ParzialeImponibile(Periodo, 1, A.Cofi) as ImponibilePeriodico, 
                    (dbo.ParzialeImponibile(Periodo, 0, A.Cofi) + dbo.ParzialeImponibile(Periodo, 1, A.Cofi)) as TotaleImponibile,
                    dbo.ParzialeContributi(Periodo, 0, A.Cofi) as ContributoPrimaReg, 
                    dbo.ParzialeContributi(Periodo, 1, A.CoFi) as ContributoPeriodico, 
                    (dbo.ParzialeContributi(Periodo, 0, A.CoFi) + dbo.ParzialeContributi(Periodo, 1, A.CoFi)) as TotaleContributo,
                    ISNULL(Pagato, 0) as Pagato,
			        (SELECT COUNT(DISTINCT VW_Output.ISRC) FROM vw_Output WHERE vw_Output.Cofi=A.CoFi AND vw_Output.Periodo = A.Periodo) as TotBrani    

                From vw_Output A INNER JOIN Cantanti B ON A.CoFi = B.CoFi  "
        ' The filter is inserted before GROUP BY, using the same quote pairing as the summary
        ' query.
        If Select_Where <> "" Then
            Select_TMP &= " WHERE Periodo = '" & Select_Where
        End If
        ' Pagato is in the GROUP BY, so one artist can get more than one row in a period when
        ' Pagato differs across its rows.
        Select_TMP &= " GROUP BY Periodo, A.CoFi, Pseudonimo, B.Cogd + ' ' + B.Nomd, Pagato
                ORDER BY Data, Pseudonimo "
        Select_SP.Add(Select_TMP)
        CallVisualizzaReport("ContributiMensili", PercorsoReports & "\B_RiepilogoContribuzioniMensili_DettaglioArtisti.flxr", Select_SP, "Riepilogo Contribuzioni Mensili")
    End Sub
End Class
