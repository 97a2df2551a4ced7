Partial Class SistemaElaborazione
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione moduli Windows Form
    'Può essere modificata in Progettazione moduli Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SistemaElaborazione))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChiudiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SistemaDiEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestioneFormuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RicercaParametriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsdToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.ElencoTestateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DettaglioVociToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinestraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SovrapponiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AffiancaOrizzontalmenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AffiancaVerticalmenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.C1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.rbnStartMenuGF = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnStartMenuRP = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnStartMenuET = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnStartMenuDV = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnStartMenuS = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rbnSMSoffice2010s = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnSMSoffice2010 = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnSMSoffice2010b = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnSMSw10 = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnStartMenuChiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonBottomToolBar1 = New C1.Win.C1Ribbon.RibbonBottomToolBar()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.rbnGruppoGF = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.RibbonTab4 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup5 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFchiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup7 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFsalva = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGFnuovaVoce = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGFStampe = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rbnGFdettTab = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGFdettLis = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup23 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFDettaglio = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGFDettaglioL = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup6 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFesportaV = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGFesportaG = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGFimportaV = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGFimportaG = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup11 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFtxtErogante = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.RibbonGroup12 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFcmbNumero = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rbnGFcmbDesc = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonGroup17 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnCmbCovDev = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonGroup8 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFduplicaVoce = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGFeliminaV = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonTab5 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup9 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFsalvaFile = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGFapriFile = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup13 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFcercaCodice = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGFcambiaCodice = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup22 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFdimensioniCodice = New C1.Win.C1Ribbon.RibbonTrackBar()
        Me.RibbonGroup27 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFnbGOTO = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.rbnGFnbNote = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonGroup14 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGFconfronta = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGruppoRP = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.RibbonTab6 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup10 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnRPchiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup24 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnRPlistaTestate = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnRPdettaglioVoci = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGruppoET = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.RibbonTab3 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup3 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnETchiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGruppoDV = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.RibbonTab7 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup16 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnDVchiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGruppoConfronta = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.RibbonTab8 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup18 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup19 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonTextBox1 = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.RibbonGroup21 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonTextBox2 = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.RibbonGroup20 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton4 = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnGruppoEE = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.RibbonTab9 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup25 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnEEchiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup26 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnEEaggiorna = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.RibbonTab1 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup15 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnEsci = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup1 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnGestioneFormule = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnRicercaParametri = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator5 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rbnElencoErrori = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup4 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnElencoTestate = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnDettaglioVoci = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonTab2 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup2 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbnSovrapponi = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnAffiancaOriz = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbnAffiancaVert = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonTopToolBar1 = New C1.Win.C1Ribbon.RibbonTopToolBar()
        Me.RibbonSeparator2 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.helpButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.txtEroganteMain = New System.Windows.Forms.TextBox()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.rbnlblUtente = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonSeparator3 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rbnlblArchivio = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonSeparator4 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rbnlblServer = New C1.Win.C1Ribbon.RibbonLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4_CodDev = New System.Windows.Forms.Panel()
        Me.SelettoreCovDev1 = New Galrira.selettoreCovDev()
        Me.txtNuovaVoce = New C1.Win.C1Input.C1TextBox()
        Me.pnl_ErogD_Selected = New System.Windows.Forms.Panel()
        Me.SelettoreErog_select = New Galrira.selettoreErog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SelettoreVoce_select = New Galrira.selettoreCovDev()
        Me.pnl_ErogD_Conf = New System.Windows.Forms.Panel()
        Me.SelettoreErog_Conf = New Galrira.selettoreErog()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SelettoreVoce_conf = New Galrira.selettoreCovDev()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnDV = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.btnET = New System.Windows.Forms.Button()
        Me.btnRP = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btnGF = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.SelErog_Main = New Galrira.selettoreErog()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4_CodDev.SuspendLayout()
        CType(Me.txtNuovaVoce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_ErogD_Selected.SuspendLayout()
        Me.pnl_ErogD_Conf.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SistemaDiEToolStripMenuItem, Me.FinestraToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 153)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1186, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChiudiToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ChiudiToolStripMenuItem
        '
        Me.ChiudiToolStripMenuItem.Name = "ChiudiToolStripMenuItem"
        Me.ChiudiToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.ChiudiToolStripMenuItem.Text = "&Esci"
        '
        'SistemaDiEToolStripMenuItem
        '
        Me.SistemaDiEToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GestioneFormuleToolStripMenuItem, Me.RicercaParametriToolStripMenuItem, Me.AsdToolStripMenuItem, Me.ElencoTestateToolStripMenuItem, Me.DettaglioVociToolStripMenuItem})
        Me.SistemaDiEToolStripMenuItem.Name = "SistemaDiEToolStripMenuItem"
        Me.SistemaDiEToolStripMenuItem.Size = New System.Drawing.Size(116, 20)
        Me.SistemaDiEToolStripMenuItem.Text = "&Sistema di Calcolo"
        '
        'GestioneFormuleToolStripMenuItem
        '
        Me.GestioneFormuleToolStripMenuItem.Name = "GestioneFormuleToolStripMenuItem"
        Me.GestioneFormuleToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.GestioneFormuleToolStripMenuItem.Text = "&Gestione Formule"
        '
        'RicercaParametriToolStripMenuItem
        '
        Me.RicercaParametriToolStripMenuItem.Name = "RicercaParametriToolStripMenuItem"
        Me.RicercaParametriToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.RicercaParametriToolStripMenuItem.Text = "&Ricerca Parametri"
        '
        'AsdToolStripMenuItem
        '
        Me.AsdToolStripMenuItem.Name = "AsdToolStripMenuItem"
        Me.AsdToolStripMenuItem.Size = New System.Drawing.Size(164, 6)
        '
        'ElencoTestateToolStripMenuItem
        '
        Me.ElencoTestateToolStripMenuItem.Name = "ElencoTestateToolStripMenuItem"
        Me.ElencoTestateToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ElencoTestateToolStripMenuItem.Text = "&Elenco Testate"
        '
        'DettaglioVociToolStripMenuItem
        '
        Me.DettaglioVociToolStripMenuItem.Name = "DettaglioVociToolStripMenuItem"
        Me.DettaglioVociToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DettaglioVociToolStripMenuItem.Text = "&Dettaglio Voci"
        '
        'FinestraToolStripMenuItem
        '
        Me.FinestraToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SovrapponiToolStripMenuItem, Me.AffiancaOrizzontalmenteToolStripMenuItem, Me.AffiancaVerticalmenteToolStripMenuItem})
        Me.FinestraToolStripMenuItem.Name = "FinestraToolStripMenuItem"
        Me.FinestraToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.FinestraToolStripMenuItem.Text = "&Finestra"
        '
        'SovrapponiToolStripMenuItem
        '
        Me.SovrapponiToolStripMenuItem.Name = "SovrapponiToolStripMenuItem"
        Me.SovrapponiToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.SovrapponiToolStripMenuItem.Text = "&Sovrapponi"
        '
        'AffiancaOrizzontalmenteToolStripMenuItem
        '
        Me.AffiancaOrizzontalmenteToolStripMenuItem.Name = "AffiancaOrizzontalmenteToolStripMenuItem"
        Me.AffiancaOrizzontalmenteToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.AffiancaOrizzontalmenteToolStripMenuItem.Text = "Affianca &orizzontalmente"
        '
        'AffiancaVerticalmenteToolStripMenuItem
        '
        Me.AffiancaVerticalmenteToolStripMenuItem.Name = "AffiancaVerticalmenteToolStripMenuItem"
        Me.AffiancaVerticalmenteToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.AffiancaVerticalmenteToolStripMenuItem.Text = "Affianca &verticalmente"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Location = New System.Drawing.Point(1066, 1228)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(650, 37)
        Me.Panel2.TabIndex = 13
        Me.Panel2.Visible = False
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Button6.Location = New System.Drawing.Point(17, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(76, 32)
        Me.Button6.TabIndex = 20
        Me.Button6.Text = "test"
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'C1Ribbon1
        '
        Me.C1Ribbon1.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.C1Ribbon1.AutoSizeElement = C1.Framework.AutoSizeElement.Width
        Me.C1Ribbon1.BottomToolBarHolder = Me.RibbonBottomToolBar1
        Me.C1Ribbon1.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.rbnGruppoGF)
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.rbnGruppoRP)
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.rbnGruppoET)
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.rbnGruppoDV)
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.rbnGruppoConfronta)
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.rbnGruppoEE)
        Me.C1Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.C1Ribbon1.Name = "C1Ribbon1"
        Me.C1Ribbon1.QatHolder = Me.RibbonQat1
        Me.C1Ribbon1.Size = New System.Drawing.Size(1186, 153)
        Me.C1Ribbon1.Tabs.Add(Me.RibbonTab1)
        Me.C1Ribbon1.Tabs.Add(Me.RibbonTab2)
        Me.C1Ribbon1.ToolTipSettings.IsBalloon = True
        Me.C1Ribbon1.TopToolBarHolder = Me.RibbonTopToolBar1
        Me.C1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Windows7
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.LargeImage = My.Resources.Resources.test13_micro
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.rbnStartMenuGF)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.rbnStartMenuRP)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.rbnStartMenuET)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.rbnStartMenuDV)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.rbnStartMenuS)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.rbnStartMenuChiudi)
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        Me.RibbonApplicationMenu1.SmallImage = My.Resources.Resources.test13_nano
        Me.RibbonApplicationMenu1.Text = "GALRIRA"
        '
        'rbnStartMenuGF
        '
        Me.rbnStartMenuGF.LargeImage = My.Resources.Resources.gestioneFormule
        Me.rbnStartMenuGF.Name = "rbnStartMenuGF"
        Me.rbnStartMenuGF.Text = "Gestione Formule"
        '
        'rbnStartMenuRP
        '
        Me.rbnStartMenuRP.LargeImage = My.Resources.Resources.ricercaParametri
        Me.rbnStartMenuRP.Name = "rbnStartMenuRP"
        Me.rbnStartMenuRP.Text = "Ricerca Parametri"
        '
        'rbnStartMenuET
        '
        Me.rbnStartMenuET.LargeImage = My.Resources.Resources.elencoTestate
        Me.rbnStartMenuET.Name = "rbnStartMenuET"
        Me.rbnStartMenuET.Text = "Elenco Testate"
        '
        'rbnStartMenuDV
        '
        Me.rbnStartMenuDV.LargeImage = My.Resources.Resources.dettaglioVoci
        Me.rbnStartMenuDV.Name = "rbnStartMenuDV"
        Me.rbnStartMenuDV.Text = "Dettaglio Voci"
        '
        'rbnStartMenuS
        '
        Me.rbnStartMenuS.Items.Add(Me.rbnSMSoffice2010s)
        Me.rbnStartMenuS.Items.Add(Me.rbnSMSoffice2010)
        Me.rbnStartMenuS.Items.Add(Me.rbnSMSoffice2010b)
        Me.rbnStartMenuS.Items.Add(Me.rbnSMSw10)
        Me.rbnStartMenuS.LargeImage = My.Resources.Resources.brush
        Me.rbnStartMenuS.Name = "rbnStartMenuS"
        Me.rbnStartMenuS.Text = "Stile Menu"
        '
        'rbnSMSoffice2010s
        '
        Me.rbnSMSoffice2010s.LargeImage = My.Resources.Resources.brush_grey
        Me.rbnSMSoffice2010s.Name = "rbnSMSoffice2010s"
        Me.rbnSMSoffice2010s.Text = "Silver"
        '
        'rbnSMSoffice2010
        '
        Me.rbnSMSoffice2010.LargeImage = My.Resources.Resources.brush_blue
        Me.rbnSMSoffice2010.Name = "rbnSMSoffice2010"
        Me.rbnSMSoffice2010.Text = "Blue"
        '
        'rbnSMSoffice2010b
        '
        Me.rbnSMSoffice2010b.LargeImage = My.Resources.Resources.brush_black
        Me.rbnSMSoffice2010b.Name = "rbnSMSoffice2010b"
        Me.rbnSMSoffice2010b.Text = "Black"
        '
        'rbnSMSw10
        '
        Me.rbnSMSw10.LargeImage = My.Resources.Resources.brush_W10
        Me.rbnSMSw10.Name = "rbnSMSw10"
        Me.rbnSMSw10.Text = "Windows 10"
        '
        'rbnStartMenuChiudi
        '
        Me.rbnStartMenuChiudi.LargeImage = My.Resources.Resources.esci2
        Me.rbnStartMenuChiudi.Name = "rbnStartMenuChiudi"
        Me.rbnStartMenuChiudi.Text = "Esci"
        '
        'RibbonBottomToolBar1
        '
        Me.RibbonBottomToolBar1.Name = "RibbonBottomToolBar1"
        Me.RibbonBottomToolBar1.Visible = False
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        Me.RibbonConfigToolBar1.Visible = False
        '
        'rbnGruppoGF
        '
        Me.rbnGruppoGF.Color = C1.Win.C1Ribbon.ContextualTabColor.Green
        Me.rbnGruppoGF.Name = "rbnGruppoGF"
        Me.rbnGruppoGF.Tabs.Add(Me.RibbonTab4)
        Me.rbnGruppoGF.Tabs.Add(Me.RibbonTab5)
        Me.rbnGruppoGF.Text = "Gestione Formule"
        Me.rbnGruppoGF.Visible = False
        '
        'RibbonTab4
        '
        Me.RibbonTab4.Groups.Add(Me.RibbonGroup5)
        Me.RibbonTab4.Groups.Add(Me.RibbonGroup7)
        Me.RibbonTab4.Groups.Add(Me.RibbonGroup23)
        Me.RibbonTab4.Groups.Add(Me.RibbonGroup6)
        Me.RibbonTab4.Groups.Add(Me.RibbonGroup11)
        Me.RibbonTab4.Groups.Add(Me.RibbonGroup12)
        Me.RibbonTab4.Groups.Add(Me.RibbonGroup17)
        Me.RibbonTab4.Groups.Add(Me.RibbonGroup8)
        Me.RibbonTab4.Name = "RibbonTab4"
        Me.RibbonTab4.Text = "FILE"
        '
        'RibbonGroup5
        '
        Me.RibbonGroup5.Items.Add(Me.rbnGFchiudi)
        Me.RibbonGroup5.Name = "RibbonGroup5"
        '
        'rbnGFchiudi
        '
        Me.rbnGFchiudi.LargeImage = My.Resources.Resources.chiudi
        Me.rbnGFchiudi.Name = "rbnGFchiudi"
        Me.rbnGFchiudi.SmallImage = My.Resources.Resources.chiudi1
        Me.rbnGFchiudi.Text = "Chiudi"
        Me.rbnGFchiudi.ToolTip = resources.GetString("rbnGFchiudi.ToolTip")
        '
        'RibbonGroup7
        '
        Me.RibbonGroup7.Items.Add(Me.rbnGFsalva)
        Me.RibbonGroup7.Items.Add(Me.rbnGFnuovaVoce)
        Me.RibbonGroup7.Items.Add(Me.rbnGFStampe)
        Me.RibbonGroup7.Name = "RibbonGroup7"
        '
        'rbnGFsalva
        '
        Me.rbnGFsalva.LargeImage = My.Resources.Resources.salva
        Me.rbnGFsalva.Name = "rbnGFsalva"
        Me.rbnGFsalva.SmallImage = My.Resources.Resources.salva1
        Me.rbnGFsalva.Text = "Salva"
        Me.rbnGFsalva.ToolTip = resources.GetString("rbnGFsalva.ToolTip")
        '
        'rbnGFnuovaVoce
        '
        Me.rbnGFnuovaVoce.LargeImage = My.Resources.Resources.nuovaVoce
        Me.rbnGFnuovaVoce.Name = "rbnGFnuovaVoce"
        Me.rbnGFnuovaVoce.SmallImage = My.Resources.Resources.nuovaVoce1
        Me.rbnGFnuovaVoce.Text = "Nuova Voce"
        Me.rbnGFnuovaVoce.ToolTip = resources.GetString("rbnGFnuovaVoce.ToolTip")
        '
        'rbnGFStampe
        '
        Me.rbnGFStampe.Items.Add(Me.rbnGFdettTab)
        Me.rbnGFStampe.Items.Add(Me.rbnGFdettLis)
        Me.rbnGFStampe.LargeImage = My.Resources.Resources.dettaglioVoci
        Me.rbnGFStampe.Name = "rbnGFStampe"
        Me.rbnGFStampe.SmallImage = CType(resources.GetObject("rbnGFStampe.SmallImage"), System.Drawing.Image)
        Me.rbnGFStampe.Text = "Stampe"
        '
        'rbnGFdettTab
        '
        Me.rbnGFdettTab.Name = "rbnGFdettTab"
        Me.rbnGFdettTab.SmallImage = My.Resources.Resources.dettaglioVoci1
        Me.rbnGFdettTab.Text = "Dettaglio Tabulato"
        '
        'rbnGFdettLis
        '
        Me.rbnGFdettLis.Name = "rbnGFdettLis"
        Me.rbnGFdettLis.SmallImage = My.Resources.Resources.dettaglioVoci1
        Me.rbnGFdettLis.Text = "Dettaglio Galrira"
        '
        'RibbonGroup23
        '
        Me.RibbonGroup23.Items.Add(Me.rbnGFDettaglio)
        Me.RibbonGroup23.Items.Add(Me.rbnGFDettaglioL)
        Me.RibbonGroup23.Name = "RibbonGroup23"
        Me.RibbonGroup23.Text = "Stampe"
        Me.RibbonGroup23.Visible = False
        '
        'rbnGFDettaglio
        '
        Me.rbnGFDettaglio.LargeImage = My.Resources.Resources.dettaglioVoci
        Me.rbnGFDettaglio.Name = "rbnGFDettaglio"
        Me.rbnGFDettaglio.SmallImage = My.Resources.Resources.dettaglioVoci1
        Me.rbnGFDettaglio.Text = "Dettaglio"
        Me.rbnGFDettaglio.ToolTip = resources.GetString("rbnGFDettaglio.ToolTip")
        '
        'rbnGFDettaglioL
        '
        Me.rbnGFDettaglioL.LargeImage = My.Resources.Resources.dettaglioVoci
        Me.rbnGFDettaglioL.Name = "rbnGFDettaglioL"
        Me.rbnGFDettaglioL.SmallImage = CType(resources.GetObject("rbnGFDettaglioL.SmallImage"), System.Drawing.Image)
        Me.rbnGFDettaglioL.Text = "Dettaglio Galrira"
        '
        'RibbonGroup6
        '
        Me.RibbonGroup6.Items.Add(Me.rbnGFesportaV)
        Me.RibbonGroup6.Items.Add(Me.rbnGFesportaG)
        Me.RibbonGroup6.Items.Add(Me.rbnGFimportaV)
        Me.RibbonGroup6.Items.Add(Me.rbnGFimportaG)
        Me.RibbonGroup6.Name = "RibbonGroup6"
        Me.RibbonGroup6.Text = "Operazioni su file"
        '
        'rbnGFesportaV
        '
        Me.rbnGFesportaV.LargeImage = My.Resources.Resources.esportaV
        Me.rbnGFesportaV.Name = "rbnGFesportaV"
        Me.rbnGFesportaV.SmallImage = My.Resources.Resources.esportaV1
        Me.rbnGFesportaV.Text = "Esporta Voce"
        Me.rbnGFesportaV.ToolTip = resources.GetString("rbnGFesportaV.ToolTip")
        '
        'rbnGFesportaG
        '
        Me.rbnGFesportaG.LargeImage = My.Resources.Resources.esportaG
        Me.rbnGFesportaG.Name = "rbnGFesportaG"
        Me.rbnGFesportaG.SmallImage = My.Resources.Resources.esportaG1
        Me.rbnGFesportaG.Text = "Esporta Gruppo"
        Me.rbnGFesportaG.ToolTip = resources.GetString("rbnGFesportaG.ToolTip")
        '
        'rbnGFimportaV
        '
        Me.rbnGFimportaV.LargeImage = My.Resources.Resources.importaV
        Me.rbnGFimportaV.Name = "rbnGFimportaV"
        Me.rbnGFimportaV.SmallImage = My.Resources.Resources.importaV1
        Me.rbnGFimportaV.Text = "Importa su voce corrente"
        Me.rbnGFimportaV.ToolTip = resources.GetString("rbnGFimportaV.ToolTip")
        '
        'rbnGFimportaG
        '
        Me.rbnGFimportaG.LargeImage = My.Resources.Resources.importaG
        Me.rbnGFimportaG.Name = "rbnGFimportaG"
        Me.rbnGFimportaG.SmallImage = My.Resources.Resources.importaG1
        Me.rbnGFimportaG.Text = "Importa Gruppo"
        Me.rbnGFimportaG.ToolTip = resources.GetString("rbnGFimportaG.ToolTip")
        '
        'RibbonGroup11
        '
        Me.RibbonGroup11.Items.Add(Me.rbnGFtxtErogante)
        Me.RibbonGroup11.Name = "RibbonGroup11"
        Me.RibbonGroup11.Text = "Erogante"
        Me.RibbonGroup11.Visible = False
        '
        'rbnGFtxtErogante
        '
        Me.rbnGFtxtErogante.MaxLength = 100
        Me.rbnGFtxtErogante.Name = "rbnGFtxtErogante"
        Me.rbnGFtxtErogante.ReadOnly = True
        Me.rbnGFtxtErogante.TextAreaWidth = 200
        '
        'RibbonGroup12
        '
        Me.RibbonGroup12.Items.Add(Me.rbnGFcmbNumero)
        Me.RibbonGroup12.Items.Add(Me.RibbonSeparator1)
        Me.RibbonGroup12.Items.Add(Me.rbnGFcmbDesc)
        Me.RibbonGroup12.Name = "RibbonGroup12"
        Me.RibbonGroup12.Text = "Voce"
        Me.RibbonGroup12.Visible = False
        '
        'rbnGFcmbNumero
        '
        Me.rbnGFcmbNumero.Name = "rbnGFcmbNumero"
        Me.rbnGFcmbNumero.TextAreaWidth = 20
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'rbnGFcmbDesc
        '
        Me.rbnGFcmbDesc.Name = "rbnGFcmbDesc"
        Me.rbnGFcmbDesc.TextAreaWidth = 250
        '
        'RibbonGroup17
        '
        Me.RibbonGroup17.Items.Add(Me.RibbonButton2)
        Me.RibbonGroup17.Items.Add(Me.rbnCmbCovDev)
        Me.RibbonGroup17.Name = "RibbonGroup17"
        Me.RibbonGroup17.Text = "Group"
        Me.RibbonGroup17.Visible = False
        '
        'RibbonButton2
        '
        Me.RibbonButton2.LargeImage = CType(resources.GetObject("RibbonButton2.LargeImage"), System.Drawing.Image)
        Me.RibbonButton2.Name = "RibbonButton2"
        Me.RibbonButton2.SmallImage = CType(resources.GetObject("RibbonButton2.SmallImage"), System.Drawing.Image)
        Me.RibbonButton2.Text = "Cambia Ordinamento"
        '
        'rbnCmbCovDev
        '
        Me.rbnCmbCovDev.Name = "rbnCmbCovDev"
        Me.rbnCmbCovDev.TextAreaWidth = 250
        '
        'RibbonGroup8
        '
        Me.RibbonGroup8.Items.Add(Me.rbnGFduplicaVoce)
        Me.RibbonGroup8.Items.Add(Me.rbnGFeliminaV)
        Me.RibbonGroup8.Name = "RibbonGroup8"
        '
        'rbnGFduplicaVoce
        '
        Me.rbnGFduplicaVoce.LargeImage = My.Resources.Resources.Duplica
        Me.rbnGFduplicaVoce.Name = "rbnGFduplicaVoce"
        Me.rbnGFduplicaVoce.SmallImage = CType(resources.GetObject("rbnGFduplicaVoce.SmallImage"), System.Drawing.Image)
        Me.rbnGFduplicaVoce.Text = "Duplica Voce"
        Me.rbnGFduplicaVoce.ToolTip = "Posizionati sulla voce da duplicare e seleziona dalla finestra che si aprirà l'ind" &
    "ice della nuova voce"
        '
        'rbnGFeliminaV
        '
        Me.rbnGFeliminaV.LargeImage = My.Resources.Resources.eliminaVoce
        Me.rbnGFeliminaV.Name = "rbnGFeliminaV"
        Me.rbnGFeliminaV.SmallImage = My.Resources.Resources.eliminaVoce1
        Me.rbnGFeliminaV.Text = "Elimina Voce"
        Me.rbnGFeliminaV.ToolTip = resources.GetString("rbnGFeliminaV.ToolTip")
        '
        'RibbonTab5
        '
        Me.RibbonTab5.Groups.Add(Me.RibbonGroup9)
        Me.RibbonTab5.Groups.Add(Me.RibbonGroup13)
        Me.RibbonTab5.Groups.Add(Me.RibbonGroup22)
        Me.RibbonTab5.Groups.Add(Me.RibbonGroup27)
        Me.RibbonTab5.Groups.Add(Me.RibbonGroup14)
        Me.RibbonTab5.Name = "RibbonTab5"
        Me.RibbonTab5.Text = "OPERAZIONI SUL CODICE"
        '
        'RibbonGroup9
        '
        Me.RibbonGroup9.Items.Add(Me.rbnGFsalvaFile)
        Me.RibbonGroup9.Items.Add(Me.rbnGFapriFile)
        Me.RibbonGroup9.Name = "RibbonGroup9"
        '
        'rbnGFsalvaFile
        '
        Me.rbnGFsalvaFile.LargeImage = My.Resources.Resources.salvaSuFile
        Me.rbnGFsalvaFile.Name = "rbnGFsalvaFile"
        Me.rbnGFsalvaFile.SmallImage = My.Resources.Resources.salvaSuFile1
        Me.rbnGFsalvaFile.Text = "Salva su file"
        Me.rbnGFsalvaFile.ToolTip = resources.GetString("rbnGFsalvaFile.ToolTip")
        '
        'rbnGFapriFile
        '
        Me.rbnGFapriFile.LargeImage = My.Resources.Resources.apriFile
        Me.rbnGFapriFile.Name = "rbnGFapriFile"
        Me.rbnGFapriFile.SmallImage = My.Resources.Resources.apriFile1
        Me.rbnGFapriFile.Text = "Apri da file"
        Me.rbnGFapriFile.ToolTip = resources.GetString("rbnGFapriFile.ToolTip")
        '
        'RibbonGroup13
        '
        Me.RibbonGroup13.Items.Add(Me.rbnGFcercaCodice)
        Me.RibbonGroup13.Items.Add(Me.rbnGFcambiaCodice)
        Me.RibbonGroup13.Name = "RibbonGroup13"
        '
        'rbnGFcercaCodice
        '
        Me.rbnGFcercaCodice.LargeImage = My.Resources.Resources.cercaNelCodice
        Me.rbnGFcercaCodice.Name = "rbnGFcercaCodice"
        Me.rbnGFcercaCodice.SmallImage = My.Resources.Resources.cercaNelCodice1
        Me.rbnGFcercaCodice.Text = "Cerca nel codice"
        Me.rbnGFcercaCodice.ToolTip = resources.GetString("rbnGFcercaCodice.ToolTip")
        '
        'rbnGFcambiaCodice
        '
        Me.rbnGFcambiaCodice.LargeImage = My.Resources.Resources.sostituisciNelCodice
        Me.rbnGFcambiaCodice.Name = "rbnGFcambiaCodice"
        Me.rbnGFcambiaCodice.SmallImage = My.Resources.Resources.sostituisciNelCodice1
        Me.rbnGFcambiaCodice.Text = "Sostituisci nel codice"
        Me.rbnGFcambiaCodice.ToolTip = resources.GetString("rbnGFcambiaCodice.ToolTip")
        '
        'RibbonGroup22
        '
        Me.RibbonGroup22.Items.Add(Me.rbnGFdimensioniCodice)
        Me.RibbonGroup22.Name = "RibbonGroup22"
        Me.RibbonGroup22.Text = "Dimensioni Codice"
        '
        'rbnGFdimensioniCodice
        '
        Me.rbnGFdimensioniCodice.Maximum = 250
        Me.rbnGFdimensioniCodice.Minimum = 70
        Me.rbnGFdimensioniCodice.Name = "rbnGFdimensioniCodice"
        Me.rbnGFdimensioniCodice.StepFrequency = 10
        Me.rbnGFdimensioniCodice.Value = 100
        '
        'RibbonGroup27
        '
        Me.RibbonGroup27.Items.Add(Me.rbnGFnbGOTO)
        Me.RibbonGroup27.Items.Add(Me.rbnGFnbNote)
        Me.RibbonGroup27.Name = "RibbonGroup27"
        Me.RibbonGroup27.Text = "Formattazione Codice"
        '
        'rbnGFnbGOTO
        '
        Me.rbnGFnbGOTO.Label = "Distanza GOTO"
        Me.rbnGFnbGOTO.Name = "rbnGFnbGOTO"
        Me.rbnGFnbGOTO.TextAreaWidth = 30
        '
        'rbnGFnbNote
        '
        Me.rbnGFnbNote.Label = "Distanza Note  "
        Me.rbnGFnbNote.Name = "rbnGFnbNote"
        Me.rbnGFnbNote.TextAreaWidth = 30
        '
        'RibbonGroup14
        '
        Me.RibbonGroup14.Items.Add(Me.rbnGFconfronta)
        Me.RibbonGroup14.Name = "RibbonGroup14"
        '
        'rbnGFconfronta
        '
        Me.rbnGFconfronta.LargeImage = My.Resources.Resources.confronta
        Me.rbnGFconfronta.Name = "rbnGFconfronta"
        Me.rbnGFconfronta.SmallImage = My.Resources.Resources.confronta1
        Me.rbnGFconfronta.Text = "Confronta"
        Me.rbnGFconfronta.ToolTip = resources.GetString("rbnGFconfronta.ToolTip")
        '
        'rbnGruppoRP
        '
        Me.rbnGruppoRP.Color = C1.Win.C1Ribbon.ContextualTabColor.Blue
        Me.rbnGruppoRP.Name = "rbnGruppoRP"
        Me.rbnGruppoRP.Tabs.Add(Me.RibbonTab6)
        Me.rbnGruppoRP.Text = "Ricerca Parametri"
        Me.rbnGruppoRP.Visible = False
        '
        'RibbonTab6
        '
        Me.RibbonTab6.Groups.Add(Me.RibbonGroup10)
        Me.RibbonTab6.Groups.Add(Me.RibbonGroup24)
        Me.RibbonTab6.Name = "RibbonTab6"
        Me.RibbonTab6.Text = "FILE"
        '
        'RibbonGroup10
        '
        Me.RibbonGroup10.Items.Add(Me.rbnRPchiudi)
        Me.RibbonGroup10.Name = "RibbonGroup10"
        '
        'rbnRPchiudi
        '
        Me.rbnRPchiudi.LargeImage = My.Resources.Resources.chiudi
        Me.rbnRPchiudi.Name = "rbnRPchiudi"
        Me.rbnRPchiudi.SmallImage = My.Resources.Resources.chiudi1
        Me.rbnRPchiudi.Text = "Chiudi"
        Me.rbnRPchiudi.ToolTip = resources.GetString("rbnRPchiudi.ToolTip")
        '
        'RibbonGroup24
        '
        Me.RibbonGroup24.Items.Add(Me.rbnRPlistaTestate)
        Me.RibbonGroup24.Items.Add(Me.rbnRPdettaglioVoci)
        Me.RibbonGroup24.Name = "RibbonGroup24"
        Me.RibbonGroup24.Text = "Stampe"
        '
        'rbnRPlistaTestate
        '
        Me.rbnRPlistaTestate.LargeImage = My.Resources.Resources.elencoTestate
        Me.rbnRPlistaTestate.Name = "rbnRPlistaTestate"
        Me.rbnRPlistaTestate.SmallImage = My.Resources.Resources.elencoTestate1
        Me.rbnRPlistaTestate.Text = "Lista Testate"
        Me.rbnRPlistaTestate.ToolTip = "Genera un report stampabile contenente la lista delle testate ricercate "
        '
        'rbnRPdettaglioVoci
        '
        Me.rbnRPdettaglioVoci.LargeImage = My.Resources.Resources.dettaglioVoci
        Me.rbnRPdettaglioVoci.Name = "rbnRPdettaglioVoci"
        Me.rbnRPdettaglioVoci.SmallImage = My.Resources.Resources.dettaglioVoci1
        Me.rbnRPdettaglioVoci.Text = "Dettaglio Voci"
        Me.rbnRPdettaglioVoci.ToolTip = "Genera un report stampabile contenente la lista delle testate, con relativo codic" &
    "e, ricercate"
        '
        'rbnGruppoET
        '
        Me.rbnGruppoET.Color = C1.Win.C1Ribbon.ContextualTabColor.Purple
        Me.rbnGruppoET.Name = "rbnGruppoET"
        Me.rbnGruppoET.Tabs.Add(Me.RibbonTab3)
        Me.rbnGruppoET.Text = "Elengo Testate"
        Me.rbnGruppoET.Visible = False
        '
        'RibbonTab3
        '
        Me.RibbonTab3.Groups.Add(Me.RibbonGroup3)
        Me.RibbonTab3.Name = "RibbonTab3"
        Me.RibbonTab3.Text = "FILE"
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Items.Add(Me.rbnETchiudi)
        Me.RibbonGroup3.Name = "RibbonGroup3"
        '
        'rbnETchiudi
        '
        Me.rbnETchiudi.LargeImage = My.Resources.Resources.chiudi
        Me.rbnETchiudi.Name = "rbnETchiudi"
        Me.rbnETchiudi.SmallImage = My.Resources.Resources.chiudi1
        Me.rbnETchiudi.Text = "Chiudi"
        Me.rbnETchiudi.ToolTip = resources.GetString("rbnETchiudi.ToolTip")
        '
        'rbnGruppoDV
        '
        Me.rbnGruppoDV.Color = C1.Win.C1Ribbon.ContextualTabColor.Purple
        Me.rbnGruppoDV.Name = "rbnGruppoDV"
        Me.rbnGruppoDV.Tabs.Add(Me.RibbonTab7)
        Me.rbnGruppoDV.Text = "Dettaglio Voci"
        Me.rbnGruppoDV.Visible = False
        '
        'RibbonTab7
        '
        Me.RibbonTab7.Groups.Add(Me.RibbonGroup16)
        Me.RibbonTab7.Name = "RibbonTab7"
        Me.RibbonTab7.Text = "FILE"
        '
        'RibbonGroup16
        '
        Me.RibbonGroup16.Items.Add(Me.rbnDVchiudi)
        Me.RibbonGroup16.Name = "RibbonGroup16"
        '
        'rbnDVchiudi
        '
        Me.rbnDVchiudi.LargeImage = My.Resources.Resources.chiudi
        Me.rbnDVchiudi.Name = "rbnDVchiudi"
        Me.rbnDVchiudi.SmallImage = My.Resources.Resources.chiudi1
        Me.rbnDVchiudi.Text = "Chiudi"
        Me.rbnDVchiudi.ToolTip = resources.GetString("rbnDVchiudi.ToolTip")
        '
        'rbnGruppoConfronta
        '
        Me.rbnGruppoConfronta.Name = "rbnGruppoConfronta"
        Me.rbnGruppoConfronta.Tabs.Add(Me.RibbonTab8)
        Me.rbnGruppoConfronta.Text = "Confronta Voci"
        Me.rbnGruppoConfronta.Visible = False
        '
        'RibbonTab8
        '
        Me.RibbonTab8.Groups.Add(Me.RibbonGroup18)
        Me.RibbonTab8.Groups.Add(Me.RibbonGroup19)
        Me.RibbonTab8.Groups.Add(Me.RibbonGroup21)
        Me.RibbonTab8.Groups.Add(Me.RibbonGroup20)
        Me.RibbonTab8.Name = "RibbonTab8"
        Me.RibbonTab8.Text = "File"
        '
        'RibbonGroup18
        '
        Me.RibbonGroup18.Items.Add(Me.RibbonButton3)
        Me.RibbonGroup18.Name = "RibbonGroup18"
        '
        'RibbonButton3
        '
        Me.RibbonButton3.LargeImage = My.Resources.Resources.chiudi
        Me.RibbonButton3.Name = "RibbonButton3"
        Me.RibbonButton3.SmallImage = My.Resources.Resources.chiudi1
        Me.RibbonButton3.Text = "Chiudi"
        '
        'RibbonGroup19
        '
        Me.RibbonGroup19.Items.Add(Me.RibbonTextBox1)
        Me.RibbonGroup19.Name = "RibbonGroup19"
        Me.RibbonGroup19.Text = "Voce Selezionata"
        '
        'RibbonTextBox1
        '
        Me.RibbonTextBox1.Enabled = False
        Me.RibbonTextBox1.Name = "RibbonTextBox1"
        Me.RibbonTextBox1.TextAreaWidth = 405
        '
        'RibbonGroup21
        '
        Me.RibbonGroup21.Items.Add(Me.RibbonTextBox2)
        Me.RibbonGroup21.Name = "RibbonGroup21"
        Me.RibbonGroup21.Text = "Voce da Confrontrare"
        '
        'RibbonTextBox2
        '
        Me.RibbonTextBox2.Name = "RibbonTextBox2"
        Me.RibbonTextBox2.TextAreaWidth = 405
        '
        'RibbonGroup20
        '
        Me.RibbonGroup20.Items.Add(Me.RibbonButton4)
        Me.RibbonGroup20.Name = "RibbonGroup20"
        '
        'RibbonButton4
        '
        Me.RibbonButton4.LargeImage = My.Resources.Resources.confronta
        Me.RibbonButton4.Name = "RibbonButton4"
        Me.RibbonButton4.SmallImage = My.Resources.Resources.confronta1
        Me.RibbonButton4.Text = "Esegui Confronto"
        '
        'rbnGruppoEE
        '
        Me.rbnGruppoEE.Color = C1.Win.C1Ribbon.ContextualTabColor.Red
        Me.rbnGruppoEE.Name = "rbnGruppoEE"
        Me.rbnGruppoEE.Tabs.Add(Me.RibbonTab9)
        Me.rbnGruppoEE.Text = "Elenco Errori"
        Me.rbnGruppoEE.Visible = False
        '
        'RibbonTab9
        '
        Me.RibbonTab9.Groups.Add(Me.RibbonGroup25)
        Me.RibbonTab9.Groups.Add(Me.RibbonGroup26)
        Me.RibbonTab9.Name = "RibbonTab9"
        Me.RibbonTab9.Text = "FILE"
        '
        'RibbonGroup25
        '
        Me.RibbonGroup25.Items.Add(Me.rbnEEchiudi)
        Me.RibbonGroup25.Name = "RibbonGroup25"
        '
        'rbnEEchiudi
        '
        Me.rbnEEchiudi.LargeImage = My.Resources.Resources.chiudi
        Me.rbnEEchiudi.Name = "rbnEEchiudi"
        Me.rbnEEchiudi.SmallImage = My.Resources.Resources.chiudi1
        Me.rbnEEchiudi.Text = "Chiudi"
        '
        'RibbonGroup26
        '
        Me.RibbonGroup26.Items.Add(Me.rbnEEaggiorna)
        Me.RibbonGroup26.Name = "RibbonGroup26"
        '
        'rbnEEaggiorna
        '
        Me.rbnEEaggiorna.LargeImage = CType(resources.GetObject("rbnEEaggiorna.LargeImage"), System.Drawing.Image)
        Me.rbnEEaggiorna.Name = "rbnEEaggiorna"
        Me.rbnEEaggiorna.SmallImage = CType(resources.GetObject("rbnEEaggiorna.SmallImage"), System.Drawing.Image)
        Me.rbnEEaggiorna.Text = "Aggiorna"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.BelowRibbon = True
        Me.RibbonQat1.Name = "RibbonQat1"
        Me.RibbonQat1.Visible = False
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup15)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup1)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup4)
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "SISTEMA DI CALCOLO"
        '
        'RibbonGroup15
        '
        Me.RibbonGroup15.Items.Add(Me.rbnEsci)
        Me.RibbonGroup15.Name = "RibbonGroup15"
        '
        'rbnEsci
        '
        Me.rbnEsci.LargeImage = My.Resources.Resources.esci2
        Me.rbnEsci.Name = "rbnEsci"
        Me.rbnEsci.SmallImage = My.Resources.Resources.esci3
        Me.rbnEsci.Text = "Esci"
        Me.rbnEsci.ToolTip = resources.GetString("rbnEsci.ToolTip")
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Items.Add(Me.rbnGestioneFormule)
        Me.RibbonGroup1.Items.Add(Me.rbnRicercaParametri)
        Me.RibbonGroup1.Items.Add(Me.RibbonSeparator5)
        Me.RibbonGroup1.Items.Add(Me.rbnElencoErrori)
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.Text = "Funzionalità"
        '
        'rbnGestioneFormule
        '
        Me.rbnGestioneFormule.LargeImage = CType(resources.GetObject("rbnGestioneFormule.LargeImage"), System.Drawing.Image)
        Me.rbnGestioneFormule.Name = "rbnGestioneFormule"
        Me.rbnGestioneFormule.SmallImage = My.Resources.Resources.gestioneFormule1
        Me.rbnGestioneFormule.Text = "Gestione Formule"
        Me.rbnGestioneFormule.ToolTip = resources.GetString("rbnGestioneFormule.ToolTip")
        '
        'rbnRicercaParametri
        '
        Me.rbnRicercaParametri.LargeImage = CType(resources.GetObject("rbnRicercaParametri.LargeImage"), System.Drawing.Image)
        Me.rbnRicercaParametri.Name = "rbnRicercaParametri"
        Me.rbnRicercaParametri.SmallImage = My.Resources.Resources.ricercaParametri1
        Me.rbnRicercaParametri.Text = "Ricerca Parametri"
        Me.rbnRicercaParametri.ToolTip = resources.GetString("rbnRicercaParametri.ToolTip")
        '
        'RibbonSeparator5
        '
        Me.RibbonSeparator5.Name = "RibbonSeparator5"
        '
        'rbnElencoErrori
        '
        Me.rbnElencoErrori.LargeImage = My.Resources.Resources.ControlloVoci
        Me.rbnElencoErrori.Name = "rbnElencoErrori"
        Me.rbnElencoErrori.SmallImage = CType(resources.GetObject("rbnElencoErrori.SmallImage"), System.Drawing.Image)
        Me.rbnElencoErrori.Text = "Controllo Voci"
        '
        'RibbonGroup4
        '
        Me.RibbonGroup4.Items.Add(Me.rbnElencoTestate)
        Me.RibbonGroup4.Items.Add(Me.rbnDettaglioVoci)
        Me.RibbonGroup4.Name = "RibbonGroup4"
        Me.RibbonGroup4.Text = "Stampe"
        '
        'rbnElencoTestate
        '
        Me.rbnElencoTestate.LargeImage = My.Resources.Resources.elencoTestate
        Me.rbnElencoTestate.Name = "rbnElencoTestate"
        Me.rbnElencoTestate.SmallImage = My.Resources.Resources.elencoTestate1
        Me.rbnElencoTestate.Text = "Elenco Testate"
        Me.rbnElencoTestate.ToolTip = resources.GetString("rbnElencoTestate.ToolTip")
        '
        'rbnDettaglioVoci
        '
        Me.rbnDettaglioVoci.LargeImage = My.Resources.Resources.dettaglioVoci
        Me.rbnDettaglioVoci.Name = "rbnDettaglioVoci"
        Me.rbnDettaglioVoci.SmallImage = My.Resources.Resources.dettaglioVoci1
        Me.rbnDettaglioVoci.Text = "Dettaglio Voci"
        Me.rbnDettaglioVoci.ToolTip = resources.GetString("rbnDettaglioVoci.ToolTip")
        '
        'RibbonTab2
        '
        Me.RibbonTab2.Groups.Add(Me.RibbonGroup2)
        Me.RibbonTab2.Name = "RibbonTab2"
        Me.RibbonTab2.Text = "VISUALIZZA"
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Items.Add(Me.rbnSovrapponi)
        Me.RibbonGroup2.Items.Add(Me.rbnAffiancaOriz)
        Me.RibbonGroup2.Items.Add(Me.rbnAffiancaVert)
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.Text = "Modalità di visualizzazione"
        Me.RibbonGroup2.TrimLongCaption = True
        '
        'rbnSovrapponi
        '
        Me.rbnSovrapponi.LargeImage = CType(resources.GetObject("rbnSovrapponi.LargeImage"), System.Drawing.Image)
        Me.rbnSovrapponi.Name = "rbnSovrapponi"
        Me.rbnSovrapponi.SmallImage = My.Resources.Resources.sovrapposte
        Me.rbnSovrapponi.Text = "Sovrapponi"
        '
        'rbnAffiancaOriz
        '
        Me.rbnAffiancaOriz.LargeImage = CType(resources.GetObject("rbnAffiancaOriz.LargeImage"), System.Drawing.Image)
        Me.rbnAffiancaOriz.Name = "rbnAffiancaOriz"
        Me.rbnAffiancaOriz.SmallImage = My.Resources.Resources.aff_orizzontale1
        Me.rbnAffiancaOriz.Text = "Affianca Orizzontalmente"
        '
        'rbnAffiancaVert
        '
        Me.rbnAffiancaVert.LargeImage = CType(resources.GetObject("rbnAffiancaVert.LargeImage"), System.Drawing.Image)
        Me.rbnAffiancaVert.Name = "rbnAffiancaVert"
        Me.rbnAffiancaVert.SmallImage = My.Resources.Resources.aff_verticale1
        Me.rbnAffiancaVert.Text = "Affianca Verticalmente"
        '
        'RibbonTopToolBar1
        '
        Me.RibbonTopToolBar1.Items.Add(Me.RibbonSeparator2)
        Me.RibbonTopToolBar1.Items.Add(Me.helpButton)
        Me.RibbonTopToolBar1.Name = "RibbonTopToolBar1"
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.Name = "RibbonSeparator2"
        '
        'helpButton
        '
        Me.helpButton.Name = "helpButton"
        Me.helpButton.SmallImage = My.Resources.Resources.help
        Me.helpButton.Text = "Guida in linea"
        '
        'txtEroganteMain
        '
        Me.txtEroganteMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEroganteMain.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEroganteMain.Location = New System.Drawing.Point(3, 4)
        Me.txtEroganteMain.Name = "txtEroganteMain"
        Me.txtEroganteMain.ReadOnly = True
        Me.txtEroganteMain.Size = New System.Drawing.Size(304, 17)
        Me.txtEroganteMain.TabIndex = 17
        Me.txtEroganteMain.Text = "Erogante: "
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.AutoSizeElement = C1.Framework.AutoSizeElement.Width
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 614)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.RightPaneItems.Add(Me.rbnlblUtente)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonSeparator3)
        Me.C1StatusBar1.RightPaneItems.Add(Me.rbnlblArchivio)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonSeparator4)
        Me.C1StatusBar1.RightPaneItems.Add(Me.rbnlblServer)
        Me.C1StatusBar1.Size = New System.Drawing.Size(1186, 22)
        Me.C1StatusBar1.ToolTipSettings.IsBalloon = True
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Windows7
        '
        'rbnlblUtente
        '
        Me.rbnlblUtente.Name = "rbnlblUtente"
        Me.rbnlblUtente.Text = "Utente: "
        Me.rbnlblUtente.ToolTip = resources.GetString("rbnlblUtente.ToolTip")
        '
        'RibbonSeparator3
        '
        Me.RibbonSeparator3.Name = "RibbonSeparator3"
        '
        'rbnlblArchivio
        '
        Me.rbnlblArchivio.Name = "rbnlblArchivio"
        Me.rbnlblArchivio.SmallImage = My.Resources.Resources.yellow
        Me.rbnlblArchivio.Text = "Archivio: "
        Me.rbnlblArchivio.ToolTip = resources.GetString("rbnlblArchivio.ToolTip")
        '
        'RibbonSeparator4
        '
        Me.RibbonSeparator4.Name = "RibbonSeparator4"
        '
        'rbnlblServer
        '
        Me.rbnlblServer.Name = "rbnlblServer"
        Me.rbnlblServer.Text = "Server: "
        Me.rbnlblServer.ToolTip = resources.GetString("rbnlblServer.ToolTip")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 17)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Voce"
        '
        'Panel4_CodDev
        '
        Me.Panel4_CodDev.BackColor = System.Drawing.Color.Transparent
        Me.Panel4_CodDev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4_CodDev.Controls.Add(Me.SelettoreCovDev1)
        Me.Panel4_CodDev.Controls.Add(Me.txtNuovaVoce)
        Me.Panel4_CodDev.Controls.Add(Me.Label1)
        Me.Panel4_CodDev.Location = New System.Drawing.Point(841, 380)
        Me.Panel4_CodDev.Name = "Panel4_CodDev"
        Me.Panel4_CodDev.Size = New System.Drawing.Size(367, 69)
        Me.Panel4_CodDev.TabIndex = 28
        Me.Panel4_CodDev.Visible = False
        '
        'SelettoreCovDev1
        '
        Me.SelettoreCovDev1.BackColor = System.Drawing.Color.Transparent
        Me.SelettoreCovDev1.Covo = 0
        Me.SelettoreCovDev1.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.SelettoreCovDev1.Index = -1
        Me.SelettoreCovDev1.Location = New System.Drawing.Point(6, 30)
        Me.SelettoreCovDev1.Name = "SelettoreCovDev1"
        Me.SelettoreCovDev1.Size = New System.Drawing.Size(350, 22)
        Me.SelettoreCovDev1.TabIndex = 20
        '
        'txtNuovaVoce
        '
        Me.txtNuovaVoce.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtNuovaVoce.Location = New System.Drawing.Point(5, 30)
        Me.txtNuovaVoce.Name = "txtNuovaVoce"
        Me.txtNuovaVoce.Size = New System.Drawing.Size(351, 22)
        Me.txtNuovaVoce.TabIndex = 25
        Me.txtNuovaVoce.Tag = Nothing
        Me.txtNuovaVoce.Visible = False
        '
        'pnl_ErogD_Selected
        '
        Me.pnl_ErogD_Selected.BackColor = System.Drawing.Color.Transparent
        Me.pnl_ErogD_Selected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_ErogD_Selected.Controls.Add(Me.SelettoreErog_select)
        Me.pnl_ErogD_Selected.Controls.Add(Me.Label3)
        Me.pnl_ErogD_Selected.Controls.Add(Me.Label2)
        Me.pnl_ErogD_Selected.Controls.Add(Me.SelettoreVoce_select)
        Me.pnl_ErogD_Selected.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.pnl_ErogD_Selected.Location = New System.Drawing.Point(841, 305)
        Me.pnl_ErogD_Selected.Name = "pnl_ErogD_Selected"
        Me.pnl_ErogD_Selected.Size = New System.Drawing.Size(418, 69)
        Me.pnl_ErogD_Selected.TabIndex = 29
        Me.pnl_ErogD_Selected.Visible = False
        '
        'SelettoreErog_select
        '
        Me.SelettoreErog_select.BackColor = System.Drawing.Color.Transparent
        Me.SelettoreErog_select.CodE = 0
        Me.SelettoreErog_select.Font = New System.Drawing.Font("Consolas", 8.0!)
        Me.SelettoreErog_select.Location = New System.Drawing.Point(54, 4)
        Me.SelettoreErog_select.Name = "SelettoreErog_select"
        Me.SelettoreErog_select.Size = New System.Drawing.Size(350, 22)
        Me.SelettoreErog_select.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(4, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 14)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Erog:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(4, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 14)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Voce:"
        '
        'SelettoreVoce_select
        '
        Me.SelettoreVoce_select.BackColor = System.Drawing.Color.Transparent
        Me.SelettoreVoce_select.Covo = 0
        Me.SelettoreVoce_select.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.SelettoreVoce_select.Index = -1
        Me.SelettoreVoce_select.Location = New System.Drawing.Point(54, 35)
        Me.SelettoreVoce_select.Name = "SelettoreVoce_select"
        Me.SelettoreVoce_select.Size = New System.Drawing.Size(350, 22)
        Me.SelettoreVoce_select.TabIndex = 20
        '
        'pnl_ErogD_Conf
        '
        Me.pnl_ErogD_Conf.BackColor = System.Drawing.Color.Transparent
        Me.pnl_ErogD_Conf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_ErogD_Conf.Controls.Add(Me.SelettoreErog_Conf)
        Me.pnl_ErogD_Conf.Controls.Add(Me.Label4)
        Me.pnl_ErogD_Conf.Controls.Add(Me.Label5)
        Me.pnl_ErogD_Conf.Controls.Add(Me.SelettoreVoce_conf)
        Me.pnl_ErogD_Conf.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.pnl_ErogD_Conf.Location = New System.Drawing.Point(841, 230)
        Me.pnl_ErogD_Conf.Name = "pnl_ErogD_Conf"
        Me.pnl_ErogD_Conf.Size = New System.Drawing.Size(418, 69)
        Me.pnl_ErogD_Conf.TabIndex = 30
        Me.pnl_ErogD_Conf.Visible = False
        '
        'SelettoreErog_Conf
        '
        Me.SelettoreErog_Conf.BackColor = System.Drawing.Color.Transparent
        Me.SelettoreErog_Conf.CodE = 0
        Me.SelettoreErog_Conf.Font = New System.Drawing.Font("Consolas", 8.0!)
        Me.SelettoreErog_Conf.Location = New System.Drawing.Point(54, 4)
        Me.SelettoreErog_Conf.Name = "SelettoreErog_Conf"
        Me.SelettoreErog_Conf.Size = New System.Drawing.Size(350, 22)
        Me.SelettoreErog_Conf.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(4, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 14)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Erog:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(4, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 14)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Voce:"
        '
        'SelettoreVoce_conf
        '
        Me.SelettoreVoce_conf.BackColor = System.Drawing.Color.Transparent
        Me.SelettoreVoce_conf.Covo = 0
        Me.SelettoreVoce_conf.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.SelettoreVoce_conf.Index = -1
        Me.SelettoreVoce_conf.Location = New System.Drawing.Point(54, 37)
        Me.SelettoreVoce_conf.Name = "SelettoreVoce_conf"
        Me.SelettoreVoce_conf.Size = New System.Drawing.Size(350, 20)
        Me.SelettoreVoce_conf.TabIndex = 20
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightCyan
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnDV)
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.btnET)
        Me.Panel1.Controls.Add(Me.btnRP)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.btnGF)
        Me.Panel1.Location = New System.Drawing.Point(306, 184)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(510, 382)
        Me.Panel1.TabIndex = 10
        '
        'btnDV
        '
        Me.btnDV.BackColor = System.Drawing.Color.Transparent
        Me.btnDV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDV.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDV.FlatAppearance.BorderSize = 0
        Me.btnDV.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnDV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDV.Image = CType(resources.GetObject("btnDV.Image"), System.Drawing.Image)
        Me.btnDV.Location = New System.Drawing.Point(372, 192)
        Me.btnDV.Name = "btnDV"
        Me.btnDV.Size = New System.Drawing.Size(124, 117)
        Me.btnDV.TabIndex = 5
        Me.btnDV.UseVisualStyleBackColor = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.RichTextBox1.Location = New System.Drawing.Point(17, 339)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(17)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(479, 31)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Text = ""
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(14, 312)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(142, 17)
        Me.LinkLabel1.TabIndex = 7
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Esempio Software s.a.s. "
        '
        'btnET
        '
        Me.btnET.BackColor = System.Drawing.Color.Transparent
        Me.btnET.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnET.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnET.FlatAppearance.BorderSize = 0
        Me.btnET.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnET.Image = CType(resources.GetObject("btnET.Image"), System.Drawing.Image)
        Me.btnET.Location = New System.Drawing.Point(261, 192)
        Me.btnET.Name = "btnET"
        Me.btnET.Size = New System.Drawing.Size(124, 117)
        Me.btnET.TabIndex = 4
        Me.btnET.UseVisualStyleBackColor = False
        '
        'btnRP
        '
        Me.btnRP.BackColor = System.Drawing.Color.Transparent
        Me.btnRP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRP.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRP.FlatAppearance.BorderSize = 0
        Me.btnRP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnRP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRP.Image = CType(resources.GetObject("btnRP.Image"), System.Drawing.Image)
        Me.btnRP.Location = New System.Drawing.Point(131, 192)
        Me.btnRP.Name = "btnRP"
        Me.btnRP.Size = New System.Drawing.Size(124, 117)
        Me.btnRP.TabIndex = 2
        Me.btnRP.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Image = My.Resources.Resources.galrira500
        Me.Button5.Location = New System.Drawing.Point(14, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(482, 181)
        Me.Button5.TabIndex = 6
        Me.Button5.UseVisualStyleBackColor = False
        '
        'btnGF
        '
        Me.btnGF.BackColor = System.Drawing.Color.Transparent
        Me.btnGF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGF.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnGF.FlatAppearance.BorderSize = 0
        Me.btnGF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGF.Image = My.Resources.Resources.GE100x
        Me.btnGF.Location = New System.Drawing.Point(17, 192)
        Me.btnGF.Name = "btnGF"
        Me.btnGF.Size = New System.Drawing.Size(124, 117)
        Me.btnGF.TabIndex = 1
        Me.btnGF.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.alapagwin
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Location = New System.Drawing.Point(1381, 1083)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(312, 119)
        Me.Panel3.TabIndex = 15
        '
        'SelErog_Main
        '
        Me.SelErog_Main.BackColor = System.Drawing.Color.Transparent
        Me.SelErog_Main.CodE = 0
        Me.SelErog_Main.Font = New System.Drawing.Font("Consolas", 8.0!)
        Me.SelErog_Main.Location = New System.Drawing.Point(3, 2)
        Me.SelErog_Main.Name = "SelErog_Main"
        Me.SelErog_Main.Size = New System.Drawing.Size(312, 22)
        Me.SelErog_Main.TabIndex = 34
        '
        'SistemaElaborazione
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1186, 636)
        Me.Controls.Add(Me.SelErog_Main)
        Me.Controls.Add(Me.Panel4_CodDev)
        Me.Controls.Add(Me.pnl_ErogD_Conf)
        Me.Controls.Add(Me.pnl_ErogD_Selected)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.txtEroganteMain)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.C1Ribbon1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(648, 675)
        Me.Name = "SistemaElaborazione"
        Me.Text = "ALAPAGPLUS - Sistema di Calcolo"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4_CodDev.ResumeLayout(False)
        Me.Panel4_CodDev.PerformLayout()
        CType(Me.txtNuovaVoce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_ErogD_Selected.ResumeLayout(False)
        Me.pnl_ErogD_Selected.PerformLayout()
        Me.pnl_ErogD_Conf.ResumeLayout(False)
        Me.pnl_ErogD_Conf.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
