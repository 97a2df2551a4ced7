Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata mediante l'utilizzo di Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.C1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.RibbonButton1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonBottomToolBar1 = New C1.Win.C1Ribbon.RibbonBottomToolBar()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.rbn_tabGA = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.rbn_AC = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup3 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_AC_Chiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup6 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_AC_Importa = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AC_Brano = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AC_B_AggiungiBrano = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AC_B_RimuoviBrani = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AC_LabelCopy = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AC_LC_AggiungiLC = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rb_AC_AggiungiScheda = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AC_eliminaScheda = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator2 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rb_AC_Salva = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AC_GeneraReport = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_AB = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup5 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbn_AB_Chiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup8 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_AB_ImportaBraniLC = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AB_Cantante = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AB_C_AggiungiCantante = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AB_C_RimuoviCantante = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AB_LC = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AB_LC_AggiungiLabelCopy = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AB_LC_RimuoviLabelCopy = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AB_StoricoBrani = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AB_StoricoB_Manuale = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AB_StoricoB_Rimuovi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator5 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rb_AB_AggiungiScheda = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AB_RimuoviScheda = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator3 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rb_AB_Salva = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AB_GeneraReport = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AB_GeneraReport_Rilevazioni = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AB_GeneraReport_Output = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_ALC = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup4 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_ALC_Chiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup7 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_ALC_ImportaBraniLC = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_ALC_Brano = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_ALC_B_AggiuntaRapida = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_ALC_B_AggiungiBrani = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_ALC_B_RimuoviBrani = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_ALC_Rilevazioni = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_ALC_Rilevazione_Manuale = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator4 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rb_ALC_AggiungiScheda = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_ALC_RimuoviScheda = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator6 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rb_ALC_Salva = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_ALC_GeneraReport = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_tabR = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.rbn_GR = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup12 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_GR_Chiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_tabI = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.rbn_LE = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup13 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_LE_Chiudi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup14 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_LE_GeneraReport = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.rb_AdL = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup9 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_AdL_Esci = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup1 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_AdL_AnaCantanti = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_AnaLabelCopy = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_AnaBrani = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup11 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_AdL_MenuReportArtisti = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AdL_SoloArtisti = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_mArtLC = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AdL_ArtLCa = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_ArtLCb = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_mArtB = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AdL_ArtBa = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_ArtBb = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_ArtBc = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_ReportELC = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_ReportEB = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AdL_ReportEB_Rilevazioni = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_ReportEB_Output = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_ReportCM = New C1.Win.C1Ribbon.RibbonMenu()
        Me.rb_AdL_ReportCM_Lista = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_ReportCM_DA = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_ReportCM_DB = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator7 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rb_AdL_ReportB_Anomalie = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup2 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_AdL_LogEventi = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup15 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_AdL_VerificaAggiornamenti = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_AdL_GuidaInLinea = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_C = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup16 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_C_Mensile = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_C_Periodica = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup17 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_C_Rilevazioni = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup18 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_C_Consolida = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup19 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_C_Integra = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonTab1 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup10 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rb_V_Sovrapponi = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_V_Verticale = New C1.Win.C1Ribbon.RibbonButton()
        Me.rb_V_Orizzontale = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonTopToolBar1 = New C1.Win.C1Ribbon.RibbonTopToolBar()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.fDialog = New System.Windows.Forms.OpenFileDialog()
        Me.FB1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.P_Intro = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.companyLogoPanel = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.RalvilorLogo = New System.Windows.Forms.Panel()
        Me.CSelettore = New Zalsanix.cnt_SelettoreAna()
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Intro.SuspendLayout()
        Me.SuspendLayout()
        '
        'C1Ribbon1
        '
        Me.C1Ribbon1.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.C1Ribbon1.BottomToolBarHolder = Me.RibbonBottomToolBar1
        Me.C1Ribbon1.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.rbn_tabGA)
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.rbn_tabR)
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.rbn_tabI)
        Me.C1Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.C1Ribbon1.Margin = New System.Windows.Forms.Padding(4)
        Me.C1Ribbon1.Name = "C1Ribbon1"
        Me.C1Ribbon1.QatHolder = Me.RibbonQat1
        Me.C1Ribbon1.Size = New System.Drawing.Size(996, 130)
        Me.C1Ribbon1.Tabs.Add(Me.rb_AdL)
        Me.C1Ribbon1.Tabs.Add(Me.rb_C)
        Me.C1Ribbon1.Tabs.Add(Me.RibbonTab1)
        Me.C1Ribbon1.TopToolBarHolder = Me.RibbonTopToolBar1
        Me.C1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Black
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.RibbonButton1)
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        Me.RibbonApplicationMenu1.Text = "ZalsaNix"
        '
        'RibbonButton1
        '
        Me.RibbonButton1.LargeImage = CType(resources.GetObject("RibbonButton1.LargeImage"), System.Drawing.Image)
        Me.RibbonButton1.Name = "RibbonButton1"
        Me.RibbonButton1.Text = "Button"
        Me.RibbonButton1.Visible = False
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
        'rbn_tabGA
        '
        Me.rbn_tabGA.Color = C1.Win.C1Ribbon.ContextualTabColor.Blue
        Me.rbn_tabGA.Name = "rbn_tabGA"
        Me.rbn_tabGA.Tabs.Add(Me.rbn_AC)
        Me.rbn_tabGA.Tabs.Add(Me.rbn_AB)
        Me.rbn_tabGA.Tabs.Add(Me.rbn_ALC)
        Me.rbn_tabGA.Text = "GESTIONE ANAGRAFICHE"
        Me.rbn_tabGA.Visible = False
        '
        'rbn_AC
        '
        Me.rbn_AC.Groups.Add(Me.RibbonGroup3)
        Me.rbn_AC.Groups.Add(Me.RibbonGroup6)
        Me.rbn_AC.Name = "rbn_AC"
        Me.rbn_AC.Text = "Anagrafica Artisti"
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Items.Add(Me.rb_AC_Chiudi)
        Me.RibbonGroup3.Name = "RibbonGroup3"
        '
        'rb_AC_Chiudi
        '
        Me.rb_AC_Chiudi.LargeImage = My.Resources.Resources.chiudi
        Me.rb_AC_Chiudi.Name = "rb_AC_Chiudi"
        Me.rb_AC_Chiudi.SmallImage = CType(resources.GetObject("rb_AC_Chiudi.SmallImage"), System.Drawing.Image)
        Me.rb_AC_Chiudi.Text = "Chiudi"
        '
        'RibbonGroup6
        '
        Me.RibbonGroup6.Items.Add(Me.rb_AC_Importa)
        Me.RibbonGroup6.Items.Add(Me.rb_AC_Brano)
        Me.RibbonGroup6.Items.Add(Me.rb_AC_LabelCopy)
        Me.RibbonGroup6.Items.Add(Me.RibbonSeparator1)
        Me.RibbonGroup6.Items.Add(Me.rb_AC_AggiungiScheda)
        Me.RibbonGroup6.Items.Add(Me.rb_AC_eliminaScheda)
        Me.RibbonGroup6.Items.Add(Me.RibbonSeparator2)
        Me.RibbonGroup6.Items.Add(Me.rb_AC_Salva)
        Me.RibbonGroup6.Items.Add(Me.rb_AC_GeneraReport)
        Me.RibbonGroup6.Name = "RibbonGroup6"
        '
        'rb_AC_Importa
        '
        Me.rb_AC_Importa.LargeImage = My.Resources.Resources.importaG
        Me.rb_AC_Importa.Name = "rb_AC_Importa"
        Me.rb_AC_Importa.SmallImage = CType(resources.GetObject("rb_AC_Importa.SmallImage"), System.Drawing.Image)
        Me.rb_AC_Importa.Text = "Importa"
        '
        'rb_AC_Brano
        '
        Me.rb_AC_Brano.DropDownItems.Add(Me.rb_AC_B_AggiungiBrano)
        Me.rb_AC_Brano.DropDownItems.Add(Me.rb_AC_B_RimuoviBrani)
        Me.rb_AC_Brano.LargeImage = My.Resources.Resources.Modifica_Brani
        Me.rb_AC_Brano.Name = "rb_AC_Brano"
        Me.rb_AC_Brano.SmallImage = CType(resources.GetObject("rb_AC_Brano.SmallImage"), System.Drawing.Image)
        Me.rb_AC_Brano.Text = "Brani"
        '
        'rb_AC_B_AggiungiBrano
        '
        Me.rb_AC_B_AggiungiBrano.Name = "rb_AC_B_AggiungiBrano"
        Me.rb_AC_B_AggiungiBrano.SmallImage = My.Resources.Resources.plus_symbol_in_a_rounded_black_square__1_
        Me.rb_AC_B_AggiungiBrano.Text = "Aggiungi Brano"
        '
        'rb_AC_B_RimuoviBrani
        '
        Me.rb_AC_B_RimuoviBrani.Name = "rb_AC_B_RimuoviBrani"
        Me.rb_AC_B_RimuoviBrani.SmallImage = My.Resources.Resources.cancel_button
        Me.rb_AC_B_RimuoviBrani.Text = "Rimuovi Selezionati"
        '
        'rb_AC_LabelCopy
        '
        Me.rb_AC_LabelCopy.DropDownItems.Add(Me.rb_AC_LC_AggiungiLC)
        Me.rb_AC_LabelCopy.LargeImage = My.Resources.Resources.Modifica_LabelCopy
        Me.rb_AC_LabelCopy.Name = "rb_AC_LabelCopy"
        Me.rb_AC_LabelCopy.SmallImage = CType(resources.GetObject("rb_AC_LabelCopy.SmallImage"), System.Drawing.Image)
        Me.rb_AC_LabelCopy.Text = "LabelCopy"
        '
        'rb_AC_LC_AggiungiLC
        '
        Me.rb_AC_LC_AggiungiLC.Name = "rb_AC_LC_AggiungiLC"
        Me.rb_AC_LC_AggiungiLC.SmallImage = My.Resources.Resources.plus_symbol_in_a_rounded_black_square__1_
        Me.rb_AC_LC_AggiungiLC.Text = "Aggiungi album intero"
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'rb_AC_AggiungiScheda
        '
        Me.rb_AC_AggiungiScheda.LargeImage = My.Resources.Resources.add
        Me.rb_AC_AggiungiScheda.Name = "rb_AC_AggiungiScheda"
        Me.rb_AC_AggiungiScheda.SmallImage = CType(resources.GetObject("rb_AC_AggiungiScheda.SmallImage"), System.Drawing.Image)
        Me.rb_AC_AggiungiScheda.Text = "Aggiungi Scheda"
        '
        'rb_AC_eliminaScheda
        '
        Me.rb_AC_eliminaScheda.LargeImage = My.Resources.Resources.no
        Me.rb_AC_eliminaScheda.Name = "rb_AC_eliminaScheda"
        Me.rb_AC_eliminaScheda.SmallImage = CType(resources.GetObject("rb_AC_eliminaScheda.SmallImage"), System.Drawing.Image)
        Me.rb_AC_eliminaScheda.Text = "Elimina Scheda"
        Me.rb_AC_eliminaScheda.Visible = False
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.Name = "RibbonSeparator2"
        '
        'rb_AC_Salva
        '
        Me.rb_AC_Salva.LargeImage = My.Resources.Resources.salva
        Me.rb_AC_Salva.Name = "rb_AC_Salva"
        Me.rb_AC_Salva.SmallImage = CType(resources.GetObject("rb_AC_Salva.SmallImage"), System.Drawing.Image)
        Me.rb_AC_Salva.Text = "Salva Modifiche"
        '
        'rb_AC_GeneraReport
        '
        Me.rb_AC_GeneraReport.LargeImage = My.Resources.Resources.elencoTestate
        Me.rb_AC_GeneraReport.Name = "rb_AC_GeneraReport"
        Me.rb_AC_GeneraReport.SmallImage = CType(resources.GetObject("rb_AC_GeneraReport.SmallImage"), System.Drawing.Image)
        Me.rb_AC_GeneraReport.Text = "Genera Report"
        '
        'rbn_AB
        '
        Me.rbn_AB.Groups.Add(Me.RibbonGroup5)
        Me.rbn_AB.Groups.Add(Me.RibbonGroup8)
        Me.rbn_AB.Name = "rbn_AB"
        Me.rbn_AB.Text = "Anagrafica Brani"
        '
        'RibbonGroup5
        '
        Me.RibbonGroup5.Items.Add(Me.rbn_AB_Chiudi)
        Me.RibbonGroup5.Name = "RibbonGroup5"
        '
        'rbn_AB_Chiudi
        '
        Me.rbn_AB_Chiudi.LargeImage = My.Resources.Resources.chiudi
        Me.rbn_AB_Chiudi.Name = "rbn_AB_Chiudi"
        Me.rbn_AB_Chiudi.SmallImage = CType(resources.GetObject("rbn_AB_Chiudi.SmallImage"), System.Drawing.Image)
        Me.rbn_AB_Chiudi.Text = "Chiudi"
        '
        'RibbonGroup8
        '
        Me.RibbonGroup8.Items.Add(Me.rb_AB_ImportaBraniLC)
        Me.RibbonGroup8.Items.Add(Me.rb_AB_Cantante)
        Me.RibbonGroup8.Items.Add(Me.rb_AB_LC)
        Me.RibbonGroup8.Items.Add(Me.rb_AB_StoricoBrani)
        Me.RibbonGroup8.Items.Add(Me.RibbonSeparator5)
        Me.RibbonGroup8.Items.Add(Me.rb_AB_AggiungiScheda)
        Me.RibbonGroup8.Items.Add(Me.rb_AB_RimuoviScheda)
        Me.RibbonGroup8.Items.Add(Me.RibbonSeparator3)
        Me.RibbonGroup8.Items.Add(Me.rb_AB_Salva)
        Me.RibbonGroup8.Items.Add(Me.rb_AB_GeneraReport)
        Me.RibbonGroup8.Name = "RibbonGroup8"
        '
        'rb_AB_ImportaBraniLC
        '
        Me.rb_AB_ImportaBraniLC.LargeImage = My.Resources.Resources.importaG
        Me.rb_AB_ImportaBraniLC.Name = "rb_AB_ImportaBraniLC"
        Me.rb_AB_ImportaBraniLC.Text = "Importa Brani e LabelCopy"
        '
        'rb_AB_Cantante
        '
        Me.rb_AB_Cantante.DropDownItems.Add(Me.rb_AB_C_AggiungiCantante)
        Me.rb_AB_Cantante.DropDownItems.Add(Me.rb_AB_C_RimuoviCantante)
        Me.rb_AB_Cantante.LargeImage = My.Resources.Resources.Modifica_Cantanti
        Me.rb_AB_Cantante.Name = "rb_AB_Cantante"
        Me.rb_AB_Cantante.SmallImage = CType(resources.GetObject("rb_AB_Cantante.SmallImage"), System.Drawing.Image)
        Me.rb_AB_Cantante.Text = "Artisti"
        '
        'rb_AB_C_AggiungiCantante
        '
        Me.rb_AB_C_AggiungiCantante.Name = "rb_AB_C_AggiungiCantante"
        Me.rb_AB_C_AggiungiCantante.SmallImage = My.Resources.Resources.plus_symbol_in_a_rounded_black_square__1_
        Me.rb_AB_C_AggiungiCantante.Text = "Aggiungi Artista"
        '
        'rb_AB_C_RimuoviCantante
        '
        Me.rb_AB_C_RimuoviCantante.Name = "rb_AB_C_RimuoviCantante"
        Me.rb_AB_C_RimuoviCantante.SmallImage = My.Resources.Resources.cancel_button
        Me.rb_AB_C_RimuoviCantante.Text = "Rimuovi Selezionati"
        '
        'rb_AB_LC
        '
        Me.rb_AB_LC.DropDownItems.Add(Me.rb_AB_LC_AggiungiLabelCopy)
        Me.rb_AB_LC.DropDownItems.Add(Me.rb_AB_LC_RimuoviLabelCopy)
        Me.rb_AB_LC.LargeImage = My.Resources.Resources.Modifica_LabelCopy
        Me.rb_AB_LC.Name = "rb_AB_LC"
        Me.rb_AB_LC.SmallImage = CType(resources.GetObject("rb_AB_LC.SmallImage"), System.Drawing.Image)
        Me.rb_AB_LC.Text = "LabelCopy"
        '
        'rb_AB_LC_AggiungiLabelCopy
        '
        Me.rb_AB_LC_AggiungiLabelCopy.Name = "rb_AB_LC_AggiungiLabelCopy"
        Me.rb_AB_LC_AggiungiLabelCopy.SmallImage = My.Resources.Resources.plus_symbol_in_a_rounded_black_square__1_
        Me.rb_AB_LC_AggiungiLabelCopy.Text = "Aggiungi LabelCopy"
        '
        'rb_AB_LC_RimuoviLabelCopy
        '
        Me.rb_AB_LC_RimuoviLabelCopy.Name = "rb_AB_LC_RimuoviLabelCopy"
        Me.rb_AB_LC_RimuoviLabelCopy.SmallImage = My.Resources.Resources.cancel_button
        Me.rb_AB_LC_RimuoviLabelCopy.Text = "Rimuovi Selezionati"
        '
        'rb_AB_StoricoBrani
        '
        Me.rb_AB_StoricoBrani.DropDownItems.Add(Me.rb_AB_StoricoB_Manuale)
        Me.rb_AB_StoricoBrani.DropDownItems.Add(Me.rb_AB_StoricoB_Rimuovi)
        Me.rb_AB_StoricoBrani.LargeImage = My.Resources.Resources.Modifica_BraniStorico
        Me.rb_AB_StoricoBrani.Name = "rb_AB_StoricoBrani"
        Me.rb_AB_StoricoBrani.SmallImage = CType(resources.GetObject("rb_AB_StoricoBrani.SmallImage"), System.Drawing.Image)
        Me.rb_AB_StoricoBrani.Text = "Rilevazioni"
        Me.rb_AB_StoricoBrani.Visible = False
        '
        'rb_AB_StoricoB_Manuale
        '
        Me.rb_AB_StoricoB_Manuale.LargeImage = My.Resources.Resources.plus_symbol_in_a_rounded_black_square__1_
        Me.rb_AB_StoricoB_Manuale.Name = "rb_AB_StoricoB_Manuale"
        Me.rb_AB_StoricoB_Manuale.Text = "Aggiunta Manuale"
        '
        'rb_AB_StoricoB_Rimuovi
        '
        Me.rb_AB_StoricoB_Rimuovi.LargeImage = My.Resources.Resources.cancel_button
        Me.rb_AB_StoricoB_Rimuovi.Name = "rb_AB_StoricoB_Rimuovi"
        Me.rb_AB_StoricoB_Rimuovi.Text = "Rimuovi Selezionati"
        '
        'RibbonSeparator5
        '
        Me.RibbonSeparator5.Name = "RibbonSeparator5"
        '
        'rb_AB_AggiungiScheda
        '
        Me.rb_AB_AggiungiScheda.LargeImage = My.Resources.Resources.add
        Me.rb_AB_AggiungiScheda.Name = "rb_AB_AggiungiScheda"
        Me.rb_AB_AggiungiScheda.SmallImage = CType(resources.GetObject("rb_AB_AggiungiScheda.SmallImage"), System.Drawing.Image)
        Me.rb_AB_AggiungiScheda.Text = "Aggiungi Scheda"
        '
        'rb_AB_RimuoviScheda
        '
        Me.rb_AB_RimuoviScheda.LargeImage = My.Resources.Resources.no
        Me.rb_AB_RimuoviScheda.Name = "rb_AB_RimuoviScheda"
        Me.rb_AB_RimuoviScheda.SmallImage = CType(resources.GetObject("rb_AB_RimuoviScheda.SmallImage"), System.Drawing.Image)
        Me.rb_AB_RimuoviScheda.Text = "Rimuovi Scheda"
        Me.rb_AB_RimuoviScheda.Visible = False
        '
        'RibbonSeparator3
        '
        Me.RibbonSeparator3.Name = "RibbonSeparator3"
        '
        'rb_AB_Salva
        '
        Me.rb_AB_Salva.LargeImage = My.Resources.Resources.salva
        Me.rb_AB_Salva.Name = "rb_AB_Salva"
        Me.rb_AB_Salva.SmallImage = CType(resources.GetObject("rb_AB_Salva.SmallImage"), System.Drawing.Image)
        Me.rb_AB_Salva.Text = "Salva Modifiche"
        '
        'rb_AB_GeneraReport
        '
        Me.rb_AB_GeneraReport.DropDownItems.Add(Me.rb_AB_GeneraReport_Rilevazioni)
        Me.rb_AB_GeneraReport.DropDownItems.Add(Me.rb_AB_GeneraReport_Output)
        Me.rb_AB_GeneraReport.LargeImage = My.Resources.Resources.elencoTestate
        Me.rb_AB_GeneraReport.Name = "rb_AB_GeneraReport"
        Me.rb_AB_GeneraReport.SmallImage = CType(resources.GetObject("rb_AB_GeneraReport.SmallImage"), System.Drawing.Image)
        Me.rb_AB_GeneraReport.Text = "Genera Report"
        '
        'rb_AB_GeneraReport_Rilevazioni
        '
        Me.rb_AB_GeneraReport_Rilevazioni.Name = "rb_AB_GeneraReport_Rilevazioni"
        Me.rb_AB_GeneraReport_Rilevazioni.Text = "con Rilevazioni"
        '
        'rb_AB_GeneraReport_Output
        '
        Me.rb_AB_GeneraReport_Output.Name = "rb_AB_GeneraReport_Output"
        Me.rb_AB_GeneraReport_Output.Text = "con Output"
        '
        'rbn_ALC
        '
        Me.rbn_ALC.Groups.Add(Me.RibbonGroup4)
        Me.rbn_ALC.Groups.Add(Me.RibbonGroup7)
        Me.rbn_ALC.Name = "rbn_ALC"
        Me.rbn_ALC.Text = "Anagrafica Label Copy"
        '
        'RibbonGroup4
        '
        Me.RibbonGroup4.Items.Add(Me.rb_ALC_Chiudi)
        Me.RibbonGroup4.Name = "RibbonGroup4"
        '
        'rb_ALC_Chiudi
        '
        Me.rb_ALC_Chiudi.LargeImage = My.Resources.Resources.chiudi
        Me.rb_ALC_Chiudi.Name = "rb_ALC_Chiudi"
        Me.rb_ALC_Chiudi.SmallImage = CType(resources.GetObject("rb_ALC_Chiudi.SmallImage"), System.Drawing.Image)
        Me.rb_ALC_Chiudi.Text = "Chiudi"
        '
        'RibbonGroup7
        '
        Me.RibbonGroup7.Items.Add(Me.rb_ALC_ImportaBraniLC)
        Me.RibbonGroup7.Items.Add(Me.rb_ALC_Brano)
        Me.RibbonGroup7.Items.Add(Me.rb_ALC_Rilevazioni)
        Me.RibbonGroup7.Items.Add(Me.RibbonSeparator4)
        Me.RibbonGroup7.Items.Add(Me.rb_ALC_AggiungiScheda)
        Me.RibbonGroup7.Items.Add(Me.rb_ALC_RimuoviScheda)
        Me.RibbonGroup7.Items.Add(Me.RibbonSeparator6)
        Me.RibbonGroup7.Items.Add(Me.rb_ALC_Salva)
        Me.RibbonGroup7.Items.Add(Me.rb_ALC_GeneraReport)
        Me.RibbonGroup7.Name = "RibbonGroup7"
        '
        'rb_ALC_ImportaBraniLC
        '
        Me.rb_ALC_ImportaBraniLC.LargeImage = My.Resources.Resources.importaG
        Me.rb_ALC_ImportaBraniLC.Name = "rb_ALC_ImportaBraniLC"
        Me.rb_ALC_ImportaBraniLC.SmallImage = CType(resources.GetObject("rb_ALC_ImportaBraniLC.SmallImage"), System.Drawing.Image)
        Me.rb_ALC_ImportaBraniLC.Text = "Importa Brani e LabelCopy"
        '
        'rb_ALC_Brano
        '
        Me.rb_ALC_Brano.DropDownItems.Add(Me.rb_ALC_B_AggiuntaRapida)
        Me.rb_ALC_Brano.DropDownItems.Add(Me.rb_ALC_B_AggiungiBrani)
        Me.rb_ALC_Brano.DropDownItems.Add(Me.rb_ALC_B_RimuoviBrani)
        Me.rb_ALC_Brano.LargeImage = My.Resources.Resources.Modifica_Brani
        Me.rb_ALC_Brano.Name = "rb_ALC_Brano"
        Me.rb_ALC_Brano.SmallImage = CType(resources.GetObject("rb_ALC_Brano.SmallImage"), System.Drawing.Image)
        Me.rb_ALC_Brano.Text = "Brani"
        '
        'rb_ALC_B_AggiuntaRapida
        '
        Me.rb_ALC_B_AggiuntaRapida.Name = "rb_ALC_B_AggiuntaRapida"
        Me.rb_ALC_B_AggiuntaRapida.SmallImage = My.Resources.Resources.plus_symbol_in_a_rounded_black_square__1_
        Me.rb_ALC_B_AggiuntaRapida.Text = "Aggiungi Rapido"
        '
        'rb_ALC_B_AggiungiBrani
        '
        Me.rb_ALC_B_AggiungiBrani.Name = "rb_ALC_B_AggiungiBrani"
        Me.rb_ALC_B_AggiungiBrani.SmallImage = My.Resources.Resources.plus_symbol_in_a_rounded_black_square__1_
        Me.rb_ALC_B_AggiungiBrani.Text = "Aggiungi Brani"
        '
        'rb_ALC_B_RimuoviBrani
        '
        Me.rb_ALC_B_RimuoviBrani.Name = "rb_ALC_B_RimuoviBrani"
        Me.rb_ALC_B_RimuoviBrani.SmallImage = My.Resources.Resources.cancel_button
        Me.rb_ALC_B_RimuoviBrani.Text = "Rimuovi Selezionati"
        '
        'rb_ALC_Rilevazioni
        '
        Me.rb_ALC_Rilevazioni.DropDownItems.Add(Me.rb_ALC_Rilevazione_Manuale)
        Me.rb_ALC_Rilevazioni.LargeImage = My.Resources.Resources.Modifica_BraniStorico
        Me.rb_ALC_Rilevazioni.Name = "rb_ALC_Rilevazioni"
        Me.rb_ALC_Rilevazioni.SmallImage = CType(resources.GetObject("rb_ALC_Rilevazioni.SmallImage"), System.Drawing.Image)
        Me.rb_ALC_Rilevazioni.Text = "Rilevazioni"
        '
        'rb_ALC_Rilevazione_Manuale
        '
        Me.rb_ALC_Rilevazione_Manuale.LargeImage = My.Resources.Resources.plus_symbol_in_a_rounded_black_square__1_
        Me.rb_ALC_Rilevazione_Manuale.Name = "rb_ALC_Rilevazione_Manuale"
        Me.rb_ALC_Rilevazione_Manuale.Text = "Aggiunta Manuale"
        '
        'RibbonSeparator4
        '
        Me.RibbonSeparator4.Name = "RibbonSeparator4"
        '
        'rb_ALC_AggiungiScheda
        '
        Me.rb_ALC_AggiungiScheda.LargeImage = My.Resources.Resources.add
        Me.rb_ALC_AggiungiScheda.Name = "rb_ALC_AggiungiScheda"
        Me.rb_ALC_AggiungiScheda.SmallImage = CType(resources.GetObject("rb_ALC_AggiungiScheda.SmallImage"), System.Drawing.Image)
        Me.rb_ALC_AggiungiScheda.Text = "Aggiungi Scheda"
        '
        'rb_ALC_RimuoviScheda
        '
        Me.rb_ALC_RimuoviScheda.LargeImage = My.Resources.Resources.no
        Me.rb_ALC_RimuoviScheda.Name = "rb_ALC_RimuoviScheda"
        Me.rb_ALC_RimuoviScheda.SmallImage = CType(resources.GetObject("rb_ALC_RimuoviScheda.SmallImage"), System.Drawing.Image)
        Me.rb_ALC_RimuoviScheda.Text = "Rimuovi Scheda"
        Me.rb_ALC_RimuoviScheda.Visible = False
        '
        'RibbonSeparator6
        '
        Me.RibbonSeparator6.Name = "RibbonSeparator6"
        '
        'rb_ALC_Salva
        '
        Me.rb_ALC_Salva.LargeImage = My.Resources.Resources.salva
        Me.rb_ALC_Salva.Name = "rb_ALC_Salva"
        Me.rb_ALC_Salva.SmallImage = CType(resources.GetObject("rb_ALC_Salva.SmallImage"), System.Drawing.Image)
        Me.rb_ALC_Salva.Text = "Salva Modifiche"
        '
        'rb_ALC_GeneraReport
        '
        Me.rb_ALC_GeneraReport.LargeImage = My.Resources.Resources.elencoTestate
        Me.rb_ALC_GeneraReport.Name = "rb_ALC_GeneraReport"
        Me.rb_ALC_GeneraReport.SmallImage = CType(resources.GetObject("rb_ALC_GeneraReport.SmallImage"), System.Drawing.Image)
        Me.rb_ALC_GeneraReport.Text = "Genera Report"
        '
        'rbn_tabR
        '
        Me.rbn_tabR.Color = C1.Win.C1Ribbon.ContextualTabColor.Magenta
        Me.rbn_tabR.Name = "rbn_tabR"
        Me.rbn_tabR.Tabs.Add(Me.rbn_GR)
        Me.rbn_tabR.Text = "REPORT"
        Me.rbn_tabR.Visible = False
        '
        'rbn_GR
        '
        Me.rbn_GR.Groups.Add(Me.RibbonGroup12)
        Me.rbn_GR.Name = "rbn_GR"
        Me.rbn_GR.Text = "Gestione Report"
        '
        'RibbonGroup12
        '
        Me.RibbonGroup12.Items.Add(Me.rb_GR_Chiudi)
        Me.RibbonGroup12.Name = "RibbonGroup12"
        '
        'rb_GR_Chiudi
        '
        Me.rb_GR_Chiudi.LargeImage = My.Resources.Resources.chiudi
        Me.rb_GR_Chiudi.Name = "rb_GR_Chiudi"
        Me.rb_GR_Chiudi.SmallImage = CType(resources.GetObject("rb_GR_Chiudi.SmallImage"), System.Drawing.Image)
        Me.rb_GR_Chiudi.Text = "Chiudi"
        '
        'rbn_tabI
        '
        Me.rbn_tabI.Name = "rbn_tabI"
        Me.rbn_tabI.Tabs.Add(Me.rbn_LE)
        Me.rbn_tabI.Text = "Informazioni"
        Me.rbn_tabI.Visible = False
        '
        'rbn_LE
        '
        Me.rbn_LE.Groups.Add(Me.RibbonGroup13)
        Me.rbn_LE.Groups.Add(Me.RibbonGroup14)
        Me.rbn_LE.Name = "rbn_LE"
        Me.rbn_LE.Text = "Registro Eventi"
        '
        'RibbonGroup13
        '
        Me.RibbonGroup13.Items.Add(Me.rb_LE_Chiudi)
        Me.RibbonGroup13.Name = "RibbonGroup13"
        '
        'rb_LE_Chiudi
        '
        Me.rb_LE_Chiudi.LargeImage = My.Resources.Resources.chiudi
        Me.rb_LE_Chiudi.Name = "rb_LE_Chiudi"
        Me.rb_LE_Chiudi.SmallImage = CType(resources.GetObject("rb_LE_Chiudi.SmallImage"), System.Drawing.Image)
        Me.rb_LE_Chiudi.Text = "Chiudi"
        '
        'RibbonGroup14
        '
        Me.RibbonGroup14.Items.Add(Me.rb_LE_GeneraReport)
        Me.RibbonGroup14.Name = "RibbonGroup14"
        Me.RibbonGroup14.Visible = False
        '
        'rb_LE_GeneraReport
        '
        Me.rb_LE_GeneraReport.LargeImage = My.Resources.Resources.elencoTestate
        Me.rb_LE_GeneraReport.Name = "rb_LE_GeneraReport"
        Me.rb_LE_GeneraReport.SmallImage = CType(resources.GetObject("rb_LE_GeneraReport.SmallImage"), System.Drawing.Image)
        Me.rb_LE_GeneraReport.Text = "Genera Report"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.BelowRibbon = True
        Me.RibbonQat1.ItemLinks.Add(Me.RibbonButton1)
        Me.RibbonQat1.Name = "RibbonQat1"
        Me.RibbonQat1.Visible = False
        '
        'rb_AdL
        '
        Me.rb_AdL.Groups.Add(Me.RibbonGroup9)
        Me.rb_AdL.Groups.Add(Me.RibbonGroup1)
        Me.rb_AdL.Groups.Add(Me.RibbonGroup11)
        Me.rb_AdL.Groups.Add(Me.RibbonGroup2)
        Me.rb_AdL.Groups.Add(Me.RibbonGroup15)
        Me.rb_AdL.Name = "rb_AdL"
        Me.rb_AdL.Text = "Area di lavoro"
        '
        'RibbonGroup9
        '
        Me.RibbonGroup9.Items.Add(Me.rb_AdL_Esci)
        Me.RibbonGroup9.Name = "RibbonGroup9"
        '
        'rb_AdL_Esci
        '
        Me.rb_AdL_Esci.LargeImage = My.Resources.Resources.esci
        Me.rb_AdL_Esci.Name = "rb_AdL_Esci"
        Me.rb_AdL_Esci.SmallImage = CType(resources.GetObject("rb_AdL_Esci.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_Esci.Text = "Esci"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Items.Add(Me.rb_AdL_AnaCantanti)
        Me.RibbonGroup1.Items.Add(Me.rb_AdL_AnaLabelCopy)
        Me.RibbonGroup1.Items.Add(Me.rb_AdL_AnaBrani)
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.Text = "Anagrafica"
        '
        'rb_AdL_AnaCantanti
        '
        Me.rb_AdL_AnaCantanti.LargeImage = My.Resources.Resources.cantanti
        Me.rb_AdL_AnaCantanti.Name = "rb_AdL_AnaCantanti"
        Me.rb_AdL_AnaCantanti.SmallImage = CType(resources.GetObject("rb_AdL_AnaCantanti.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_AnaCantanti.Text = "Artisti"
        '
        'rb_AdL_AnaLabelCopy
        '
        Me.rb_AdL_AnaLabelCopy.LargeImage = CType(resources.GetObject("rb_AdL_AnaLabelCopy.LargeImage"), System.Drawing.Image)
        Me.rb_AdL_AnaLabelCopy.Name = "rb_AdL_AnaLabelCopy"
        Me.rb_AdL_AnaLabelCopy.SmallImage = CType(resources.GetObject("rb_AdL_AnaLabelCopy.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_AnaLabelCopy.Text = "Label Copy"
        '
        'rb_AdL_AnaBrani
        '
        Me.rb_AdL_AnaBrani.LargeImage = My.Resources.Resources.brani
        Me.rb_AdL_AnaBrani.Name = "rb_AdL_AnaBrani"
        Me.rb_AdL_AnaBrani.SmallImage = CType(resources.GetObject("rb_AdL_AnaBrani.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_AnaBrani.Text = "Brani"
        '
        'RibbonGroup11
        '
        Me.RibbonGroup11.Items.Add(Me.rb_AdL_MenuReportArtisti)
        Me.RibbonGroup11.Items.Add(Me.rb_AdL_ReportELC)
        Me.RibbonGroup11.Items.Add(Me.rb_AdL_ReportEB)
        Me.RibbonGroup11.Items.Add(Me.rb_AdL_ReportCM)
        Me.RibbonGroup11.Items.Add(Me.RibbonSeparator7)
        Me.RibbonGroup11.Items.Add(Me.rb_AdL_ReportB_Anomalie)
        Me.RibbonGroup11.Name = "RibbonGroup11"
        Me.RibbonGroup11.Text = "Stampe"
        '
        'rb_AdL_MenuReportArtisti
        '
        Me.rb_AdL_MenuReportArtisti.DropDownItems.Add(Me.rb_AdL_SoloArtisti)
        Me.rb_AdL_MenuReportArtisti.DropDownItems.Add(Me.rb_AdL_mArtLC)
        Me.rb_AdL_MenuReportArtisti.DropDownItems.Add(Me.rb_AdL_mArtB)
        Me.rb_AdL_MenuReportArtisti.LargeImage = My.Resources.Resources.ReportArtisti
        Me.rb_AdL_MenuReportArtisti.Name = "rb_AdL_MenuReportArtisti"
        Me.rb_AdL_MenuReportArtisti.SmallImage = CType(resources.GetObject("rb_AdL_MenuReportArtisti.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_MenuReportArtisti.Text = "Artisti"
        '
        'rb_AdL_SoloArtisti
        '
        Me.rb_AdL_SoloArtisti.Name = "rb_AdL_SoloArtisti"
        Me.rb_AdL_SoloArtisti.SmallImage = My.Resources.Resources.cantanti
        Me.rb_AdL_SoloArtisti.Text = "Elenco Artisti"
        '
        'rb_AdL_mArtLC
        '
        Me.rb_AdL_mArtLC.DropDownItems.Add(Me.rb_AdL_ArtLCa)
        Me.rb_AdL_mArtLC.DropDownItems.Add(Me.rb_AdL_ArtLCb)
        Me.rb_AdL_mArtLC.Name = "rb_AdL_mArtLC"
        Me.rb_AdL_mArtLC.SmallImage = My.Resources.Resources.labelCopy
        Me.rb_AdL_mArtLC.Text = "Artisti - Label Copy"
        '
        'rb_AdL_ArtLCa
        '
        Me.rb_AdL_ArtLCa.Name = "rb_AdL_ArtLCa"
        Me.rb_AdL_ArtLCa.Text = "Completo"
        '
        'rb_AdL_ArtLCb
        '
        Me.rb_AdL_ArtLCb.Name = "rb_AdL_ArtLCb"
        Me.rb_AdL_ArtLCb.Text = "Solo con Label Copy"
        '
        'rb_AdL_mArtB
        '
        Me.rb_AdL_mArtB.DropDownItems.Add(Me.rb_AdL_ArtBa)
        Me.rb_AdL_mArtB.DropDownItems.Add(Me.rb_AdL_ArtBb)
        Me.rb_AdL_mArtB.DropDownItems.Add(Me.rb_AdL_ArtBc)
        Me.rb_AdL_mArtB.Name = "rb_AdL_mArtB"
        Me.rb_AdL_mArtB.SmallImage = My.Resources.Resources.brani
        Me.rb_AdL_mArtB.Text = "Artisti - Brani"
        '
        'rb_AdL_ArtBa
        '
        Me.rb_AdL_ArtBa.Name = "rb_AdL_ArtBa"
        Me.rb_AdL_ArtBa.Text = "Completo"
        '
        'rb_AdL_ArtBb
        '
        Me.rb_AdL_ArtBb.Name = "rb_AdL_ArtBb"
        Me.rb_AdL_ArtBb.Text = "Solo con Brani"
        '
        'rb_AdL_ArtBc
        '
        Me.rb_AdL_ArtBc.Name = "rb_AdL_ArtBc"
        Me.rb_AdL_ArtBc.Text = "Con Output"
        '
        'rb_AdL_ReportELC
        '
        Me.rb_AdL_ReportELC.LargeImage = My.Resources.Resources.ReportLC
        Me.rb_AdL_ReportELC.Name = "rb_AdL_ReportELC"
        Me.rb_AdL_ReportELC.SmallImage = CType(resources.GetObject("rb_AdL_ReportELC.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_ReportELC.Text = "Label Copy"
        '
        'rb_AdL_ReportEB
        '
        Me.rb_AdL_ReportEB.DropDownItems.Add(Me.rb_AdL_ReportEB_Rilevazioni)
        Me.rb_AdL_ReportEB.DropDownItems.Add(Me.rb_AdL_ReportEB_Output)
        Me.rb_AdL_ReportEB.LargeImage = My.Resources.Resources.ReportBrani
        Me.rb_AdL_ReportEB.Name = "rb_AdL_ReportEB"
        Me.rb_AdL_ReportEB.SmallImage = CType(resources.GetObject("rb_AdL_ReportEB.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_ReportEB.Text = "Brani"
        '
        'rb_AdL_ReportEB_Rilevazioni
        '
        Me.rb_AdL_ReportEB_Rilevazioni.Name = "rb_AdL_ReportEB_Rilevazioni"
        Me.rb_AdL_ReportEB_Rilevazioni.Text = "Con Rilevazioni"
        '
        'rb_AdL_ReportEB_Output
        '
        Me.rb_AdL_ReportEB_Output.Name = "rb_AdL_ReportEB_Output"
        Me.rb_AdL_ReportEB_Output.Text = "Con Output"
        '
        'rb_AdL_ReportCM
        '
        Me.rb_AdL_ReportCM.DropDownItems.Add(Me.rb_AdL_ReportCM_Lista)
        Me.rb_AdL_ReportCM.DropDownItems.Add(Me.rb_AdL_ReportCM_DA)
        Me.rb_AdL_ReportCM.DropDownItems.Add(Me.rb_AdL_ReportCM_DB)
        Me.rb_AdL_ReportCM.LargeImage = My.Resources.Resources.Report
        Me.rb_AdL_ReportCM.Name = "rb_AdL_ReportCM"
        Me.rb_AdL_ReportCM.SmallImage = CType(resources.GetObject("rb_AdL_ReportCM.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_ReportCM.Text = "Contributi Mensili"
        '
        'rb_AdL_ReportCM_Lista
        '
        Me.rb_AdL_ReportCM_Lista.Name = "rb_AdL_ReportCM_Lista"
        Me.rb_AdL_ReportCM_Lista.Text = "Lista Contributi Mensili"
        '
        'rb_AdL_ReportCM_DA
        '
        Me.rb_AdL_ReportCM_DA.Name = "rb_AdL_ReportCM_DA"
        Me.rb_AdL_ReportCM_DA.Text = "Dettaglio Artisti"
        '
        'rb_AdL_ReportCM_DB
        '
        Me.rb_AdL_ReportCM_DB.Name = "rb_AdL_ReportCM_DB"
        Me.rb_AdL_ReportCM_DB.Text = "Dettaglio Brani"
        '
        'RibbonSeparator7
        '
        Me.RibbonSeparator7.Name = "RibbonSeparator7"
        '
        'rb_AdL_ReportB_Anomalie
        '
        Me.rb_AdL_ReportB_Anomalie.LargeImage = My.Resources.Resources.ReportAnomalieBrani
        Me.rb_AdL_ReportB_Anomalie.Name = "rb_AdL_ReportB_Anomalie"
        Me.rb_AdL_ReportB_Anomalie.SmallImage = CType(resources.GetObject("rb_AdL_ReportB_Anomalie.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_ReportB_Anomalie.Text = "Anomalie Brani"
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Items.Add(Me.rb_AdL_LogEventi)
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.Text = "Operazioni"
        '
        'rb_AdL_LogEventi
        '
        Me.rb_AdL_LogEventi.LargeImage = My.Resources.Resources.Log
        Me.rb_AdL_LogEventi.Name = "rb_AdL_LogEventi"
        Me.rb_AdL_LogEventi.SmallImage = CType(resources.GetObject("rb_AdL_LogEventi.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_LogEventi.Text = "Registro Eventi"
        '
        'RibbonGroup15
        '
        Me.RibbonGroup15.Items.Add(Me.rb_AdL_VerificaAggiornamenti)
        Me.RibbonGroup15.Items.Add(Me.rb_AdL_GuidaInLinea)
        Me.RibbonGroup15.Name = "RibbonGroup15"
        Me.RibbonGroup15.Tag = ""
        Me.RibbonGroup15.Text = "Utilità"
        '
        'rb_AdL_VerificaAggiornamenti
        '
        Me.rb_AdL_VerificaAggiornamenti.LargeImage = My.Resources.Resources.update
        Me.rb_AdL_VerificaAggiornamenti.Name = "rb_AdL_VerificaAggiornamenti"
        Me.rb_AdL_VerificaAggiornamenti.SmallImage = CType(resources.GetObject("rb_AdL_VerificaAggiornamenti.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_VerificaAggiornamenti.Text = "Verifica Aggiornamenti"
        '
        'rb_AdL_GuidaInLinea
        '
        Me.rb_AdL_GuidaInLinea.LargeImage = My.Resources.Resources.GuideInlinea
        Me.rb_AdL_GuidaInLinea.Name = "rb_AdL_GuidaInLinea"
        Me.rb_AdL_GuidaInLinea.SmallImage = CType(resources.GetObject("rb_AdL_GuidaInLinea.SmallImage"), System.Drawing.Image)
        Me.rb_AdL_GuidaInLinea.Text = "Guida in linea"
        '
        'rb_C
        '
        Me.rb_C.Groups.Add(Me.RibbonGroup16)
        Me.rb_C.Groups.Add(Me.RibbonGroup17)
        Me.rb_C.Groups.Add(Me.RibbonGroup18)
        Me.rb_C.Groups.Add(Me.RibbonGroup19)
        Me.rb_C.Name = "rb_C"
        Me.rb_C.Text = "Classificazioni"
        '
        'RibbonGroup16
        '
        Me.RibbonGroup16.Items.Add(Me.rb_C_Mensile)
        Me.RibbonGroup16.Items.Add(Me.rb_C_Periodica)
        Me.RibbonGroup16.Name = "RibbonGroup16"
        '
        'rb_C_Mensile
        '
        Me.rb_C_Mensile.LargeImage = CType(resources.GetObject("rb_C_Mensile.LargeImage"), System.Drawing.Image)
        Me.rb_C_Mensile.Name = "rb_C_Mensile"
        Me.rb_C_Mensile.SmallImage = CType(resources.GetObject("rb_C_Mensile.SmallImage"), System.Drawing.Image)
        Me.rb_C_Mensile.Text = "Mensile"
        '
        'rb_C_Periodica
        '
        Me.rb_C_Periodica.LargeImage = CType(resources.GetObject("rb_C_Periodica.LargeImage"), System.Drawing.Image)
        Me.rb_C_Periodica.Name = "rb_C_Periodica"
        Me.rb_C_Periodica.SmallImage = CType(resources.GetObject("rb_C_Periodica.SmallImage"), System.Drawing.Image)
        Me.rb_C_Periodica.Text = "Periodica"
        '
        'RibbonGroup17
        '
        Me.RibbonGroup17.Items.Add(Me.rb_C_Rilevazioni)
        Me.RibbonGroup17.Name = "RibbonGroup17"
        '
        'rb_C_Rilevazioni
        '
        Me.rb_C_Rilevazioni.LargeImage = CType(resources.GetObject("rb_C_Rilevazioni.LargeImage"), System.Drawing.Image)
        Me.rb_C_Rilevazioni.Name = "rb_C_Rilevazioni"
        Me.rb_C_Rilevazioni.SmallImage = CType(resources.GetObject("rb_C_Rilevazioni.SmallImage"), System.Drawing.Image)
        Me.rb_C_Rilevazioni.Text = "Rilevazioni"
        '
        'RibbonGroup18
        '
        Me.RibbonGroup18.Items.Add(Me.rb_C_Consolida)
        Me.RibbonGroup18.Name = "RibbonGroup18"
        '
        'rb_C_Consolida
        '
        Me.rb_C_Consolida.LargeImage = CType(resources.GetObject("rb_C_Consolida.LargeImage"), System.Drawing.Image)
        Me.rb_C_Consolida.Name = "rb_C_Consolida"
        Me.rb_C_Consolida.SmallImage = CType(resources.GetObject("rb_C_Consolida.SmallImage"), System.Drawing.Image)
        Me.rb_C_Consolida.Text = "Consolida"
        '
        'RibbonGroup19
        '
        Me.RibbonGroup19.Items.Add(Me.rb_C_Integra)
        Me.RibbonGroup19.Name = "RibbonGroup19"
        '
        'rb_C_Integra
        '
        Me.rb_C_Integra.LargeImage = My.Resources.Resources.integra
        Me.rb_C_Integra.Name = "rb_C_Integra"
        Me.rb_C_Integra.SmallImage = CType(resources.GetObject("rb_C_Integra.SmallImage"), System.Drawing.Image)
        Me.rb_C_Integra.Text = "Integra Uniemens"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup10)
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "Visualizza"
        '
        'RibbonGroup10
        '
        Me.RibbonGroup10.Items.Add(Me.rb_V_Sovrapponi)
        Me.RibbonGroup10.Items.Add(Me.rb_V_Verticale)
        Me.RibbonGroup10.Items.Add(Me.rb_V_Orizzontale)
        Me.RibbonGroup10.Name = "RibbonGroup10"
        Me.RibbonGroup10.Text = "Modalità di visualizzazione "
        '
        'rb_V_Sovrapponi
        '
        Me.rb_V_Sovrapponi.LargeImage = My.Resources.Resources.sovrapposte
        Me.rb_V_Sovrapponi.Name = "rb_V_Sovrapponi"
        Me.rb_V_Sovrapponi.SmallImage = CType(resources.GetObject("rb_V_Sovrapponi.SmallImage"), System.Drawing.Image)
        Me.rb_V_Sovrapponi.Text = "Sovrapponi"
        '
        'rb_V_Verticale
        '
        Me.rb_V_Verticale.LargeImage = My.Resources.Resources.aff_verticale
        Me.rb_V_Verticale.Name = "rb_V_Verticale"
        Me.rb_V_Verticale.SmallImage = CType(resources.GetObject("rb_V_Verticale.SmallImage"), System.Drawing.Image)
        Me.rb_V_Verticale.Text = "Affianca Verticalmente"
        '
        'rb_V_Orizzontale
        '
        Me.rb_V_Orizzontale.LargeImage = My.Resources.Resources.aff_orizzontale
        Me.rb_V_Orizzontale.Name = "rb_V_Orizzontale"
        Me.rb_V_Orizzontale.SmallImage = CType(resources.GetObject("rb_V_Orizzontale.SmallImage"), System.Drawing.Image)
        Me.rb_V_Orizzontale.Text = "Affianca Orizzontalmente"
        '
        'RibbonTopToolBar1
        '
        Me.RibbonTopToolBar1.Name = "RibbonTopToolBar1"
        Me.RibbonTopToolBar1.Visible = False
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 755)
        Me.C1StatusBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(996, 22)
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Black
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Label"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 133)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(202, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'fDialog
        '
        Me.fDialog.FileName = "OpenFileDialog1"
        '
        'P_Intro
        '
        Me.P_Intro.BackColor = System.Drawing.Color.Transparent
        Me.P_Intro.BackgroundImage = CType(resources.GetObject("P_Intro.BackgroundImage"), System.Drawing.Image)
        Me.P_Intro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_Intro.Controls.Add(Me.Panel1)
        Me.P_Intro.Controls.Add(Me.companyLogoPanel)
        Me.P_Intro.Controls.Add(Me.Button2)
        Me.P_Intro.Controls.Add(Me.Button1)
        Me.P_Intro.Controls.Add(Me.Button5)
        Me.P_Intro.Controls.Add(Me.RalvilorLogo)
        Me.P_Intro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P_Intro.Location = New System.Drawing.Point(245, 305)
        Me.P_Intro.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Intro.Name = "P_Intro"
        Me.P_Intro.Size = New System.Drawing.Size(610, 415)
        Me.P_Intro.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.logo245x67_ombra
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(267, 23)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(285, 76)
        Me.Panel1.TabIndex = 11
        '
        'companyLogoPanel
        '
        Me.companyLogoPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.companyLogoPanel.BackColor = System.Drawing.Color.Transparent
        Me.companyLogoPanel.BackgroundImage = My.Resources.Resources.CompanyLogo
        Me.companyLogoPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.companyLogoPanel.Location = New System.Drawing.Point(233, 286)
        Me.companyLogoPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.companyLogoPanel.Name = "companyLogoPanel"
        Me.companyLogoPanel.Size = New System.Drawing.Size(129, 98)
        Me.companyLogoPanel.TabIndex = 7
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.braniRflx
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.Transparent
        Me.Button2.Location = New System.Drawing.Point(385, 138)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(76, 85)
        Me.Button2.TabIndex = 6
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImage = My.Resources.Resources.cantantiRflx
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.Transparent
        Me.Button1.Location = New System.Drawing.Point(300, 138)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 85)
        Me.Button1.TabIndex = 5
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.BackgroundImage = My.Resources.Resources.LabelCopyRflx
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.Color.Transparent
        Me.Button5.Location = New System.Drawing.Point(469, 138)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(76, 85)
        Me.Button5.TabIndex = 4
        Me.Button5.UseVisualStyleBackColor = False
        '
        'RalvilorLogo
        '
        Me.RalvilorLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RalvilorLogo.BackColor = System.Drawing.Color.Transparent
        Me.RalvilorLogo.BackgroundImage = My.Resources.Resources.APPSfondo
        Me.RalvilorLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.RalvilorLogo.Location = New System.Drawing.Point(377, 286)
        Me.RalvilorLogo.Margin = New System.Windows.Forms.Padding(4)
        Me.RalvilorLogo.Name = "RalvilorLogo"
        Me.RalvilorLogo.Size = New System.Drawing.Size(145, 95)
        Me.RalvilorLogo.TabIndex = 10
        '
        'CSelettore
        '
        Me.CSelettore.BackColor = System.Drawing.Color.Transparent
        Me.CSelettore.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CSelettore.Location = New System.Drawing.Point(521, 171)
        Me.CSelettore.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.CSelettore.Name = "CSelettore"
        Me.CSelettore.Size = New System.Drawing.Size(460, 92)
        Me.CSelettore.TabIndex = 6
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(996, 777)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.CSelettore)
        Me.Controls.Add(Me.P_Intro)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.C1Ribbon1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(795, 816)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ZALSANIX"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Intro.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
