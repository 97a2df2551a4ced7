<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonitor
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonitor))
        Me.C1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.RibbonBottomToolBar1 = New C1.Win.C1Ribbon.RibbonBottomToolBar()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.tabMonitor = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup1 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbn_Mon_Riduci = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup3 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbn_Mon_chk_giornaliere = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.rbn_Mon_chk_utente = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.rbn_Mon_ResetFiltri = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup2 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbn_Mon_Aggiorna = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_Mon_Cancella = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_Mon_chk_AggiornaAut = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.tabGuidaAllaFattura = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup6 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbn_GaF_Riduci = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup4 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbn_GaF_AddAttivitaSvolta = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_GaF_Aggiorna = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_GaF_CancellaAttSvolta = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_Gaf_groupStampe = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbn_GaF_StampeAttivitaDaFatturare = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_Gaf_FattureInCloud = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbn_GaF_ApriSito = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator2 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rbn_GaF_CaricaClientiFiC = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_GaF_CaricaFattureFiC = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_GaF_ConnessioneFiC = New C1.Win.C1Ribbon.RibbonButton()
        Me.tabGuidaAllaFatturaL = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup61 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbn_GaFL_Riduci = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_Gaf_groupAdmin = New C1.Win.C1Ribbon.RibbonGroup()
        Me.rbn_GaF_AddAttivita = New C1.Win.C1Ribbon.RibbonButton()
        Me.rbn_GaF_RimuoviVoce = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonTopToolBar1 = New C1.Win.C1Ribbon.RibbonTopToolBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.APP_Monitor = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmApriMonitor = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmApriGuidaAllaFattura = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmChiudi = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerAvvisi = New System.Windows.Forms.Timer(Me.components)
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.rbnUtente = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.rbnServer = New C1.Win.C1Ribbon.RibbonLabel()
        Me.pnl_GaF_Amministratore = New System.Windows.Forms.Panel()
        Me.gridFlex_GaF_AttivitaListino = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.VwGFAttivitaListinoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.APWGEN_GF2 = New Global.APP_Monitor.APWGEN_GF()
        Me.cmbErogante = New System.Windows.Forms.ComboBox()
        Me.ErogantiDisponibiliBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.APWGEN_GF1 = New Global.APP_Monitor.APWGEN_GF()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gridFlex_GaF_AttivitaSvolte = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.VwGFAttivitaSvolteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.APWGEN_GF = New Global.APP_Monitor.APWGEN_GF()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabC_AttivitaSvolte = New System.Windows.Forms.TabPage()
        Me.tabC_Monitor = New System.Windows.Forms.TabPage()
        Me.Grid_Mon_Master = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.APWGENDataSet = New Global.APP_Monitor.APWGENDataSet()
        Me.tabC_Listini = New System.Windows.Forms.TabPage()
        Me.VwYChiamateServervwYMonitorAllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VwYChiamateServerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Vw_GF_AttivitaSvolteTableAdapter = New Global.APP_Monitor.APWGEN_GFTableAdapters.vw_GF_AttivitaSvolteTableAdapter()
        Me.Vw_Y_ChiamateServerTableAdapter = New Global.APP_Monitor.APWGENDataSetTableAdapters.vw_Y_ChiamateServerTableAdapter()
        Me.Vw_Y_MonitorAllTableAdapter = New Global.APP_Monitor.APWGENDataSetTableAdapters.vw_Y_MonitorAllTableAdapter()
        Me.ErogantiDisponibiliTableAdapter = New Global.APP_Monitor.APWGEN_GFTableAdapters.ErogantiDisponibiliTableAdapter()
        Me.Vw_GF_AttivitaListinoTableAdapter = New Global.APP_Monitor.APWGEN_GFTableAdapters.vw_GF_AttivitaListinoTableAdapter()
        Me.TimerRicontrolla = New System.Windows.Forms.Timer(Me.components)
        Me.TimerWakeup = New System.Windows.Forms.Timer(Me.components)
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_GaF_Amministratore.SuspendLayout()
        CType(Me.gridFlex_GaF_AttivitaListino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwGFAttivitaListinoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.APWGEN_GF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErogantiDisponibiliBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.APWGEN_GF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridFlex_GaF_AttivitaSvolte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwGFAttivitaSvolteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.APWGEN_GF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tabC_AttivitaSvolte.SuspendLayout()
        Me.tabC_Monitor.SuspendLayout()
        CType(Me.Grid_Mon_Master, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.APWGENDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabC_Listini.SuspendLayout()
        CType(Me.VwYChiamateServervwYMonitorAllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwYChiamateServerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1Ribbon1
        '
        Me.C1Ribbon1.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.C1Ribbon1.BottomToolBarHolder = Me.RibbonBottomToolBar1
        Me.C1Ribbon1.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.C1Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.C1Ribbon1.Name = "C1Ribbon1"
        Me.C1Ribbon1.QatHolder = Me.RibbonQat1
        Me.C1Ribbon1.Size = New System.Drawing.Size(1256, 130)
        Me.C1Ribbon1.Tabs.Add(Me.tabMonitor)
        Me.C1Ribbon1.Tabs.Add(Me.tabGuidaAllaFattura)
        Me.C1Ribbon1.Tabs.Add(Me.tabGuidaAllaFatturaL)
        Me.C1Ribbon1.TopToolBarHolder = Me.RibbonTopToolBar1
        Me.C1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Blue
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        '
        'RibbonBottomToolBar1
        '
        Me.RibbonBottomToolBar1.Name = "RibbonBottomToolBar1"
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        Me.RibbonConfigToolBar1.Visible = False
        '
        'RibbonQat1
        '
        Me.RibbonQat1.Name = "RibbonQat1"
        Me.RibbonQat1.Visible = False
        '
        'tabMonitor
        '
        Me.tabMonitor.Groups.Add(Me.RibbonGroup1)
        Me.tabMonitor.Groups.Add(Me.RibbonGroup3)
        Me.tabMonitor.Groups.Add(Me.RibbonGroup2)
        Me.tabMonitor.Name = "tabMonitor"
        Me.tabMonitor.Text = "Monitor"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Items.Add(Me.rbn_Mon_Riduci)
        Me.RibbonGroup1.Name = "RibbonGroup1"
        '
        'rbn_Mon_Riduci
        '
        Me.rbn_Mon_Riduci.LargeImage = My.Resources.Resources.Minimize
        Me.rbn_Mon_Riduci.Name = "rbn_Mon_Riduci"
        Me.rbn_Mon_Riduci.SmallImage = CType(resources.GetObject("rbn_Mon_Riduci.SmallImage"), System.Drawing.Image)
        Me.rbn_Mon_Riduci.Text = "Riduci"
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Items.Add(Me.rbn_Mon_chk_giornaliere)
        Me.RibbonGroup3.Items.Add(Me.rbn_Mon_chk_utente)
        Me.RibbonGroup3.Items.Add(Me.rbn_Mon_ResetFiltri)
        Me.RibbonGroup3.Name = "RibbonGroup3"
        Me.RibbonGroup3.Text = "Filtri"
        '
        'rbn_Mon_chk_giornaliere
        '
        Me.rbn_Mon_chk_giornaliere.Name = "rbn_Mon_chk_giornaliere"
        Me.rbn_Mon_chk_giornaliere.Text = "Mostra solo operazioni odierne"
        '
        'rbn_Mon_chk_utente
        '
        Me.rbn_Mon_chk_utente.Name = "rbn_Mon_chk_utente"
        Me.rbn_Mon_chk_utente.Text = "Mostra solo operazioni utente corrente"
        '
        'rbn_Mon_ResetFiltri
        '
        Me.rbn_Mon_ResetFiltri.LargeImage = My.Resources.Resources.Modifica_Brani
        Me.rbn_Mon_ResetFiltri.Name = "rbn_Mon_ResetFiltri"
        Me.rbn_Mon_ResetFiltri.Text = "Resetta tutti i filtri"
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Items.Add(Me.rbn_Mon_Aggiorna)
        Me.RibbonGroup2.Items.Add(Me.rbn_Mon_Cancella)
        Me.RibbonGroup2.Items.Add(Me.rbn_Mon_chk_AggiornaAut)
        Me.RibbonGroup2.Name = "RibbonGroup2"
        '
        'rbn_Mon_Aggiorna
        '
        Me.rbn_Mon_Aggiorna.LargeImage = My.Resources.Resources.update
        Me.rbn_Mon_Aggiorna.Name = "rbn_Mon_Aggiorna"
        Me.rbn_Mon_Aggiorna.SmallImage = CType(resources.GetObject("rbn_Mon_Aggiorna.SmallImage"), System.Drawing.Image)
        Me.rbn_Mon_Aggiorna.Text = "Aggiorna"
        '
        'rbn_Mon_Cancella
        '
        Me.rbn_Mon_Cancella.LargeImage = My.Resources.Resources.eliminaVoce
        Me.rbn_Mon_Cancella.Name = "rbn_Mon_Cancella"
        Me.rbn_Mon_Cancella.SmallImage = CType(resources.GetObject("rbn_Mon_Cancella.SmallImage"), System.Drawing.Image)
        Me.rbn_Mon_Cancella.Text = "Cancella Operazione"
        Me.rbn_Mon_Cancella.Visible = False
        '
        'rbn_Mon_chk_AggiornaAut
        '
        Me.rbn_Mon_chk_AggiornaAut.Name = "rbn_Mon_chk_AggiornaAut"
        Me.rbn_Mon_chk_AggiornaAut.Text = "Aggiorna Automaticamente"
        Me.rbn_Mon_chk_AggiornaAut.ToolTip = "Attivare questa funzione potrebbe rallentare le operazioni di consultazione"
        '
        'tabGuidaAllaFattura
        '
        Me.tabGuidaAllaFattura.Groups.Add(Me.RibbonGroup6)
        Me.tabGuidaAllaFattura.Groups.Add(Me.RibbonGroup4)
        Me.tabGuidaAllaFattura.Groups.Add(Me.rbn_Gaf_groupStampe)
        Me.tabGuidaAllaFattura.Groups.Add(Me.rbn_Gaf_FattureInCloud)
        Me.tabGuidaAllaFattura.Name = "tabGuidaAllaFattura"
        Me.tabGuidaAllaFattura.Text = "Guida alla Fattura"
        '
        'RibbonGroup6
        '
        Me.RibbonGroup6.Items.Add(Me.rbn_GaF_Riduci)
        Me.RibbonGroup6.Name = "RibbonGroup6"
        '
        'rbn_GaF_Riduci
        '
        Me.rbn_GaF_Riduci.LargeImage = My.Resources.Resources.Minimize
        Me.rbn_GaF_Riduci.Name = "rbn_GaF_Riduci"
        Me.rbn_GaF_Riduci.SmallImage = CType(resources.GetObject("rbn_GaF_Riduci.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_Riduci.Text = "Riduci"
        '
        'RibbonGroup4
        '
        Me.RibbonGroup4.Items.Add(Me.rbn_GaF_AddAttivitaSvolta)
        Me.RibbonGroup4.Items.Add(Me.rbn_GaF_Aggiorna)
        Me.RibbonGroup4.Items.Add(Me.rbn_GaF_CancellaAttSvolta)
        Me.RibbonGroup4.Name = "RibbonGroup4"
        '
        'rbn_GaF_AddAttivitaSvolta
        '
        Me.rbn_GaF_AddAttivitaSvolta.LargeImage = My.Resources.Resources.add
        Me.rbn_GaF_AddAttivitaSvolta.Name = "rbn_GaF_AddAttivitaSvolta"
        Me.rbn_GaF_AddAttivitaSvolta.SmallImage = CType(resources.GetObject("rbn_GaF_AddAttivitaSvolta.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_AddAttivitaSvolta.Text = "Aggiungi attività"
        '
        'rbn_GaF_Aggiorna
        '
        Me.rbn_GaF_Aggiorna.LargeImage = My.Resources.Resources.update
        Me.rbn_GaF_Aggiorna.Name = "rbn_GaF_Aggiorna"
        Me.rbn_GaF_Aggiorna.SmallImage = CType(resources.GetObject("rbn_GaF_Aggiorna.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_Aggiorna.Text = "Aggiorna"
        '
        'rbn_GaF_CancellaAttSvolta
        '
        Me.rbn_GaF_CancellaAttSvolta.LargeImage = My.Resources.Resources.eliminaVoce
        Me.rbn_GaF_CancellaAttSvolta.Name = "rbn_GaF_CancellaAttSvolta"
        Me.rbn_GaF_CancellaAttSvolta.SmallImage = CType(resources.GetObject("rbn_GaF_CancellaAttSvolta.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_CancellaAttSvolta.Text = "Elimina attività svolta"
        '
        'rbn_Gaf_groupStampe
        '
        Me.rbn_Gaf_groupStampe.Items.Add(Me.rbn_GaF_StampeAttivitaDaFatturare)
        Me.rbn_Gaf_groupStampe.Name = "rbn_Gaf_groupStampe"
        Me.rbn_Gaf_groupStampe.Text = "Stampe"
        '
        'rbn_GaF_StampeAttivitaDaFatturare
        '
        Me.rbn_GaF_StampeAttivitaDaFatturare.LargeImage = My.Resources.Resources.elencoTestate
        Me.rbn_GaF_StampeAttivitaDaFatturare.Name = "rbn_GaF_StampeAttivitaDaFatturare"
        Me.rbn_GaF_StampeAttivitaDaFatturare.SmallImage = CType(resources.GetObject("rbn_GaF_StampeAttivitaDaFatturare.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_StampeAttivitaDaFatturare.Text = "Report attività"
        '
        'rbn_Gaf_FattureInCloud
        '
        Me.rbn_Gaf_FattureInCloud.Items.Add(Me.rbn_GaF_ApriSito)
        Me.rbn_Gaf_FattureInCloud.Items.Add(Me.RibbonSeparator2)
        Me.rbn_Gaf_FattureInCloud.Items.Add(Me.rbn_GaF_CaricaClientiFiC)
        Me.rbn_Gaf_FattureInCloud.Items.Add(Me.rbn_GaF_CaricaFattureFiC)
        Me.rbn_Gaf_FattureInCloud.Items.Add(Me.rbn_GaF_ConnessioneFiC)
        Me.rbn_Gaf_FattureInCloud.Name = "rbn_Gaf_FattureInCloud"
        Me.rbn_Gaf_FattureInCloud.Text = "Fatture in cloud"
        '
        'rbn_GaF_ApriSito
        '
        Me.rbn_GaF_ApriSito.LargeImage = My.Resources.Resources.FattureInCloud_Sito
        Me.rbn_GaF_ApriSito.Name = "rbn_GaF_ApriSito"
        Me.rbn_GaF_ApriSito.SmallImage = CType(resources.GetObject("rbn_GaF_ApriSito.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_ApriSito.Text = "Apri sito"
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.Name = "RibbonSeparator2"
        '
        'rbn_GaF_CaricaClientiFiC
        '
        Me.rbn_GaF_CaricaClientiFiC.LargeImage = My.Resources.Resources.FattureInCloud_Clienti
        Me.rbn_GaF_CaricaClientiFiC.Name = "rbn_GaF_CaricaClientiFiC"
        Me.rbn_GaF_CaricaClientiFiC.SmallImage = CType(resources.GetObject("rbn_GaF_CaricaClientiFiC.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_CaricaClientiFiC.Text = "Esporta Clienti"
        '
        'rbn_GaF_CaricaFattureFiC
        '
        Me.rbn_GaF_CaricaFattureFiC.LargeImage = My.Resources.Resources.FattureInCloud_Fattura
        Me.rbn_GaF_CaricaFattureFiC.Name = "rbn_GaF_CaricaFattureFiC"
        Me.rbn_GaF_CaricaFattureFiC.SmallImage = CType(resources.GetObject("rbn_GaF_CaricaFattureFiC.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_CaricaFattureFiC.Text = "Crea Documento"
        '
        'rbn_GaF_ConnessioneFiC
        '
        Me.rbn_GaF_ConnessioneFiC.LargeImage = My.Resources.Resources.FattureInCloud_Settings
        Me.rbn_GaF_ConnessioneFiC.Name = "rbn_GaF_ConnessioneFiC"
        Me.rbn_GaF_ConnessioneFiC.SmallImage = CType(resources.GetObject("rbn_GaF_ConnessioneFiC.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_ConnessioneFiC.Text = "Impostazioni di connessione"
        '
        'tabGuidaAllaFatturaL
        '
        Me.tabGuidaAllaFatturaL.Groups.Add(Me.RibbonGroup61)
        Me.tabGuidaAllaFatturaL.Groups.Add(Me.rbn_Gaf_groupAdmin)
        Me.tabGuidaAllaFatturaL.Image = CType(resources.GetObject("tabGuidaAllaFatturaL.Image"), System.Drawing.Image)
        Me.tabGuidaAllaFatturaL.Name = "tabGuidaAllaFatturaL"
        Me.tabGuidaAllaFatturaL.Text = "Listini"
        '
        'RibbonGroup61
        '
        Me.RibbonGroup61.Items.Add(Me.rbn_GaFL_Riduci)
        Me.RibbonGroup61.Name = "RibbonGroup61"
        '
        'rbn_GaFL_Riduci
        '
        Me.rbn_GaFL_Riduci.LargeImage = CType(resources.GetObject("rbn_GaFL_Riduci.LargeImage"), System.Drawing.Image)
        Me.rbn_GaFL_Riduci.Name = "rbn_GaFL_Riduci"
        Me.rbn_GaFL_Riduci.SmallImage = CType(resources.GetObject("rbn_GaFL_Riduci.SmallImage"), System.Drawing.Image)
        Me.rbn_GaFL_Riduci.Text = "Riduci"
        '
        'rbn_Gaf_groupAdmin
        '
        Me.rbn_Gaf_groupAdmin.Items.Add(Me.rbn_GaF_AddAttivita)
        Me.rbn_Gaf_groupAdmin.Items.Add(Me.rbn_GaF_RimuoviVoce)
        Me.rbn_Gaf_groupAdmin.Name = "rbn_Gaf_groupAdmin"
        '
        'rbn_GaF_AddAttivita
        '
        Me.rbn_GaF_AddAttivita.LargeImage = My.Resources.Resources.add
        Me.rbn_GaF_AddAttivita.Name = "rbn_GaF_AddAttivita"
        Me.rbn_GaF_AddAttivita.SmallImage = CType(resources.GetObject("rbn_GaF_AddAttivita.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_AddAttivita.Text = "Aggiungi voce"
        Me.rbn_GaF_AddAttivita.ToolTip = "Aggiunge una voce al listino"
        '
        'rbn_GaF_RimuoviVoce
        '
        Me.rbn_GaF_RimuoviVoce.LargeImage = My.Resources.Resources.eliminaVoce
        Me.rbn_GaF_RimuoviVoce.Name = "rbn_GaF_RimuoviVoce"
        Me.rbn_GaF_RimuoviVoce.SmallImage = CType(resources.GetObject("rbn_GaF_RimuoviVoce.SmallImage"), System.Drawing.Image)
        Me.rbn_GaF_RimuoviVoce.Text = "Rimuovi voce"
        '
        'RibbonTopToolBar1
        '
        Me.RibbonTopToolBar1.Name = "RibbonTopToolBar1"
        Me.RibbonTopToolBar1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'APP_Monitor
        '
        Me.APP_Monitor.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.APP_Monitor.BalloonTipTitle = "APP Monitor"
        Me.APP_Monitor.ContextMenuStrip = Me.ContextMenuStrip1
        Me.APP_Monitor.Icon = CType(resources.GetObject("APP_Monitor.Icon"), System.Drawing.Icon)
        Me.APP_Monitor.Text = "APP Monitor"
        Me.APP_Monitor.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmApriMonitor, Me.tsmApriGuidaAllaFattura, Me.ToolStripSeparator1, Me.tsmChiudi})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(192, 76)
        '
        'tsmApriMonitor
        '
        Me.tsmApriMonitor.Image = My.Resources.Resources.eye
        Me.tsmApriMonitor.Name = "tsmApriMonitor"
        Me.tsmApriMonitor.Size = New System.Drawing.Size(191, 22)
        Me.tsmApriMonitor.Text = "Apri Monitor"
        '
        'tsmApriGuidaAllaFattura
        '
        Me.tsmApriGuidaAllaFattura.Image = My.Resources.Resources.eye
        Me.tsmApriGuidaAllaFattura.Name = "tsmApriGuidaAllaFattura"
        Me.tsmApriGuidaAllaFattura.Size = New System.Drawing.Size(191, 22)
        Me.tsmApriGuidaAllaFattura.Text = "Apri Guida alla Fattura"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(188, 6)
        '
        'tsmChiudi
        '
        Me.tsmChiudi.Image = My.Resources.Resources.esci1
        Me.tsmChiudi.Name = "tsmChiudi"
        Me.tsmChiudi.Size = New System.Drawing.Size(191, 22)
        Me.tsmChiudi.Text = "Chiudi"
        '
        'TimerAvvisi
        '
        Me.TimerAvvisi.Enabled = True
        Me.TimerAvvisi.Interval = 5000
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 461)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.RightPaneItems.Add(Me.rbnUtente)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonSeparator1)
        Me.C1StatusBar1.RightPaneItems.Add(Me.rbnServer)
        Me.C1StatusBar1.Size = New System.Drawing.Size(1256, 22)
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Blue
        '
        'rbnUtente
        '
        Me.rbnUtente.Name = "rbnUtente"
        Me.rbnUtente.SmallImage = My.Resources.Resources.User
        Me.rbnUtente.Text = "Utente: "
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'rbnServer
        '
        Me.rbnServer.Name = "rbnServer"
        Me.rbnServer.SmallImage = My.Resources.Resources.Server
        Me.rbnServer.Text = "Server: "
        '
        'pnl_GaF_Amministratore
        '
        Me.pnl_GaF_Amministratore.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_GaF_Amministratore.Controls.Add(Me.gridFlex_GaF_AttivitaListino)
        Me.pnl_GaF_Amministratore.Controls.Add(Me.cmbErogante)
        Me.pnl_GaF_Amministratore.Controls.Add(Me.Label6)
        Me.pnl_GaF_Amministratore.Location = New System.Drawing.Point(0, 0)
        Me.pnl_GaF_Amministratore.Name = "pnl_GaF_Amministratore"
        Me.pnl_GaF_Amministratore.Size = New System.Drawing.Size(1243, 200)
        Me.pnl_GaF_Amministratore.TabIndex = 4
        '
        'gridFlex_GaF_AttivitaListino
        '
        Me.gridFlex_GaF_AttivitaListino.AllowEditing = False
        Me.gridFlex_GaF_AttivitaListino.AllowFiltering = True
        Me.gridFlex_GaF_AttivitaListino.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridFlex_GaF_AttivitaListino.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.gridFlex_GaF_AttivitaListino.ColumnInfo = resources.GetString("gridFlex_GaF_AttivitaListino.ColumnInfo")
        Me.gridFlex_GaF_AttivitaListino.DataSource = Me.VwGFAttivitaListinoBindingSource
        Me.gridFlex_GaF_AttivitaListino.Location = New System.Drawing.Point(21, 44)
        Me.gridFlex_GaF_AttivitaListino.Name = "gridFlex_GaF_AttivitaListino"
        Me.gridFlex_GaF_AttivitaListino.Rows.Count = 1
        Me.gridFlex_GaF_AttivitaListino.Rows.DefaultSize = 26
        Me.gridFlex_GaF_AttivitaListino.Size = New System.Drawing.Size(1202, 153)
        Me.gridFlex_GaF_AttivitaListino.StyleInfo = resources.GetString("gridFlex_GaF_AttivitaListino.StyleInfo")
        Me.gridFlex_GaF_AttivitaListino.TabIndex = 30
        Me.gridFlex_GaF_AttivitaListino.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        'VwGFAttivitaListinoBindingSource
        '
        Me.VwGFAttivitaListinoBindingSource.DataMember = "vw_GF_AttivitaListino"
        Me.VwGFAttivitaListinoBindingSource.DataSource = Me.APWGEN_GF2
        '
        'APWGEN_GF2
        '
        Me.APWGEN_GF2.DataSetName = "APWGEN_GF"
        Me.APWGEN_GF2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cmbErogante
        '
        Me.cmbErogante.DataSource = Me.ErogantiDisponibiliBindingSource
        Me.cmbErogante.DisplayMember = "Erogante"
        Me.cmbErogante.FormattingEnabled = True
        Me.cmbErogante.Location = New System.Drawing.Point(103, 11)
        Me.cmbErogante.Name = "cmbErogante"
        Me.cmbErogante.Size = New System.Drawing.Size(267, 27)
        Me.cmbErogante.TabIndex = 29
        Me.cmbErogante.ValueMember = "CodErogante"
        '
        'ErogantiDisponibiliBindingSource
        '
        Me.ErogantiDisponibiliBindingSource.DataMember = "ErogantiDisponibili"
        Me.ErogantiDisponibiliBindingSource.DataSource = Me.APWGEN_GF1
        '
        'APWGEN_GF1
        '
        Me.APWGEN_GF1.DataSetName = "APWGEN_GF"
        Me.APWGEN_GF1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 19)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Erogante:"
        '
        'gridFlex_GaF_AttivitaSvolte
        '
        Me.gridFlex_GaF_AttivitaSvolte.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridFlex_GaF_AttivitaSvolte.AllowEditing = False
        Me.gridFlex_GaF_AttivitaSvolte.AllowFiltering = True
        Me.gridFlex_GaF_AttivitaSvolte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridFlex_GaF_AttivitaSvolte.AutoResize = True
        Me.gridFlex_GaF_AttivitaSvolte.ColumnInfo = resources.GetString("gridFlex_GaF_AttivitaSvolte.ColumnInfo")
        Me.gridFlex_GaF_AttivitaSvolte.DataSource = Me.VwGFAttivitaSvolteBindingSource
        Me.gridFlex_GaF_AttivitaSvolte.Font = New System.Drawing.Font("Calibri", 11.0!)
        Me.gridFlex_GaF_AttivitaSvolte.Location = New System.Drawing.Point(0, 0)
        Me.gridFlex_GaF_AttivitaSvolte.Name = "gridFlex_GaF_AttivitaSvolte"
        Me.gridFlex_GaF_AttivitaSvolte.Rows.Count = 1
        Me.gridFlex_GaF_AttivitaSvolte.Rows.DefaultSize = 26
        Me.gridFlex_GaF_AttivitaSvolte.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.gridFlex_GaF_AttivitaSvolte.Size = New System.Drawing.Size(1248, 199)
        Me.gridFlex_GaF_AttivitaSvolte.StyleInfo = resources.GetString("gridFlex_GaF_AttivitaSvolte.StyleInfo")
        Me.gridFlex_GaF_AttivitaSvolte.TabIndex = 5
        Me.gridFlex_GaF_AttivitaSvolte.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        'VwGFAttivitaSvolteBindingSource
        '
        Me.VwGFAttivitaSvolteBindingSource.DataMember = "vw_GF_AttivitaSvolte"
        Me.VwGFAttivitaSvolteBindingSource.DataSource = Me.APWGEN_GF
        '
        'APWGEN_GF
        '
        Me.APWGEN_GF.DataSetName = "APWGEN_GF"
        Me.APWGEN_GF.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabC_AttivitaSvolte)
        Me.TabControl1.Controls.Add(Me.tabC_Monitor)
        Me.TabControl1.Controls.Add(Me.tabC_Listini)
        Me.TabControl1.Location = New System.Drawing.Point(0, 102)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1259, 366)
        Me.TabControl1.TabIndex = 6
        '
        'tabC_AttivitaSvolte
        '
        Me.tabC_AttivitaSvolte.Controls.Add(Me.gridFlex_GaF_AttivitaSvolte)
        Me.tabC_AttivitaSvolte.Location = New System.Drawing.Point(4, 28)
        Me.tabC_AttivitaSvolte.Name = "tabC_AttivitaSvolte"
        Me.tabC_AttivitaSvolte.Padding = New System.Windows.Forms.Padding(3)
        Me.tabC_AttivitaSvolte.Size = New System.Drawing.Size(1251, 334)
        Me.tabC_AttivitaSvolte.TabIndex = 0
        Me.tabC_AttivitaSvolte.Text = "Attività svolte"
        Me.tabC_AttivitaSvolte.UseVisualStyleBackColor = True
        '
        'tabC_Monitor
        '
        Me.tabC_Monitor.Controls.Add(Me.Grid_Mon_Master)
        Me.tabC_Monitor.Location = New System.Drawing.Point(4, 28)
        Me.tabC_Monitor.Name = "tabC_Monitor"
        Me.tabC_Monitor.Padding = New System.Windows.Forms.Padding(3)
        Me.tabC_Monitor.Size = New System.Drawing.Size(1251, 356)
        Me.tabC_Monitor.TabIndex = 1
        Me.tabC_Monitor.Text = "Monitor"
        Me.tabC_Monitor.UseVisualStyleBackColor = True
        '
        'Grid_Mon_Master
        '
        Me.Grid_Mon_Master.AllowUpdate = False
        Me.Grid_Mon_Master.AlternatingRows = True
        Me.Grid_Mon_Master.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid_Mon_Master.CaptionHeight = 17
        Me.Grid_Mon_Master.DataMember = "vw_Y_ChiamateServer"
        Me.Grid_Mon_Master.DataSource = Me.APWGENDataSet
        Me.Grid_Mon_Master.FilterBar = True
        Me.Grid_Mon_Master.Images.Add(CType(resources.GetObject("Grid_Mon_Master.Images"), System.Drawing.Image))
        Me.Grid_Mon_Master.LinesPerRow = 1
        Me.Grid_Mon_Master.Location = New System.Drawing.Point(-4, -3)
        Me.Grid_Mon_Master.MinimumSize = New System.Drawing.Size(1104, 279)
        Me.Grid_Mon_Master.Name = "Grid_Mon_Master"
        Me.Grid_Mon_Master.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.Grid_Mon_Master.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.Grid_Mon_Master.PreviewInfo.ZoomFactor = 75.0R
        Me.Grid_Mon_Master.PrintInfo.MeasurementDevice = C1.Win.C1TrueDBGrid.PrintInfo.MeasurementDeviceEnum.Printer
        Me.Grid_Mon_Master.PrintInfo.MeasurementPrinterName = Nothing
        Me.Grid_Mon_Master.RowHeight = 20
        Me.Grid_Mon_Master.Size = New System.Drawing.Size(1259, 279)
        Me.Grid_Mon_Master.TabIndex = 0
        Me.Grid_Mon_Master.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2010Silver
        Me.Grid_Mon_Master.PropBag = resources.GetString("Grid_Mon_Master.PropBag")
        '
        'APWGENDataSet
        '
        Me.APWGENDataSet.DataSetName = "APWGENDataSet"
        Me.APWGENDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tabC_Listini
        '
        Me.tabC_Listini.Controls.Add(Me.pnl_GaF_Amministratore)
        Me.tabC_Listini.Location = New System.Drawing.Point(4, 28)
        Me.tabC_Listini.Name = "tabC_Listini"
        Me.tabC_Listini.Padding = New System.Windows.Forms.Padding(3)
        Me.tabC_Listini.Size = New System.Drawing.Size(1251, 356)
        Me.tabC_Listini.TabIndex = 2
        Me.tabC_Listini.Text = "Listini"
        Me.tabC_Listini.UseVisualStyleBackColor = True
        '
        'VwYChiamateServervwYMonitorAllBindingSource
        '
        Me.VwYChiamateServervwYMonitorAllBindingSource.DataMember = "vw_Y_ChiamateServer_vw_Y_MonitorAll"
        Me.VwYChiamateServervwYMonitorAllBindingSource.DataSource = Me.VwYChiamateServerBindingSource
        '
        'VwYChiamateServerBindingSource
        '
        Me.VwYChiamateServerBindingSource.DataMember = "vw_Y_ChiamateServer"
        Me.VwYChiamateServerBindingSource.DataSource = Me.APWGENDataSet
        '
        'Vw_GF_AttivitaSvolteTableAdapter
        '
        Me.Vw_GF_AttivitaSvolteTableAdapter.ClearBeforeFill = True
        '
        'Vw_Y_ChiamateServerTableAdapter
        '
        Me.Vw_Y_ChiamateServerTableAdapter.ClearBeforeFill = True
        '
        'Vw_Y_MonitorAllTableAdapter
        '
        Me.Vw_Y_MonitorAllTableAdapter.ClearBeforeFill = True
        '
        'ErogantiDisponibiliTableAdapter
        '
        Me.ErogantiDisponibiliTableAdapter.ClearBeforeFill = True
        '
        'Vw_GF_AttivitaListinoTableAdapter
        '
        Me.Vw_GF_AttivitaListinoTableAdapter.ClearBeforeFill = True
        '
        'TimerRicontrolla
        '
        Me.TimerRicontrolla.Interval = 5000
        '
        'TimerWakeup
        '
        Me.TimerWakeup.Enabled = True
        Me.TimerWakeup.Interval = 1000
        '
        'frmMonitor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1256, 483)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1Ribbon1)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmMonitor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ALAPAGPLUS MONITOR"
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_GaF_Amministratore.ResumeLayout(False)
        Me.pnl_GaF_Amministratore.PerformLayout()
        CType(Me.gridFlex_GaF_AttivitaListino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwGFAttivitaListinoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.APWGEN_GF2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErogantiDisponibiliBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.APWGEN_GF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridFlex_GaF_AttivitaSvolte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwGFAttivitaSvolteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.APWGEN_GF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tabC_AttivitaSvolte.ResumeLayout(False)
        Me.tabC_Monitor.ResumeLayout(False)
        CType(Me.Grid_Mon_Master, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.APWGENDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabC_Listini.ResumeLayout(False)
        CType(Me.VwYChiamateServervwYMonitorAllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwYChiamateServerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents APWGENDataSet As Global.APP_Monitor.APWGENDataSet
    Friend WithEvents Grid_Mon_Master As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents VwYChiamateServerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_Y_ChiamateServerTableAdapter As Global.APP_Monitor.APWGENDataSetTableAdapters.vw_Y_ChiamateServerTableAdapter
    Friend WithEvents VwYChiamateServervwYMonitorAllBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_Y_MonitorAllTableAdapter As Global.APP_Monitor.APWGENDataSetTableAdapters.vw_Y_MonitorAllTableAdapter
    Friend WithEvents C1Ribbon1 As C1.Win.C1Ribbon.C1Ribbon
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonBottomToolBar1 As C1.Win.C1Ribbon.RibbonBottomToolBar
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents tabMonitor As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup1 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rbn_Mon_Riduci As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup2 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rbn_Mon_Aggiorna As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonTopToolBar1 As C1.Win.C1Ribbon.RibbonTopToolBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RibbonGroup3 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rbn_Mon_chk_giornaliere As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents rbn_Mon_ResetFiltri As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbn_Mon_chk_utente As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmApriMonitor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmChiudi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents APP_Monitor As System.Windows.Forms.NotifyIcon
    Friend WithEvents TimerAvvisi As System.Windows.Forms.Timer
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents rbnUtente As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonSeparator1 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents rbnServer As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents tabGuidaAllaFattura As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup6 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rbn_GaF_Riduci As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup4 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rbn_GaF_AddAttivitaSvolta As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbn_GaF_Aggiorna As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbn_Gaf_groupAdmin As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rbn_GaF_AddAttivita As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents pnl_GaF_Amministratore As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents APWGEN_GF As Global.APP_Monitor.APWGEN_GF
    Friend WithEvents VwGFAttivitaSvolteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_GF_AttivitaSvolteTableAdapter As Global.APP_Monitor.APWGEN_GFTableAdapters.vw_GF_AttivitaSvolteTableAdapter
    Friend WithEvents rbn_Gaf_groupStampe As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rbn_GaF_StampeAttivitaDaFatturare As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents gridFlex_GaF_AttivitaSvolte As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabC_AttivitaSvolte As System.Windows.Forms.TabPage
    Friend WithEvents tabC_Monitor As System.Windows.Forms.TabPage
    Friend WithEvents tabC_Listini As System.Windows.Forms.TabPage
    Friend WithEvents cmbErogante As System.Windows.Forms.ComboBox
    Friend WithEvents ErogantiDisponibiliBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents APWGEN_GF1 As Global.APP_Monitor.APWGEN_GF
    Friend WithEvents ErogantiDisponibiliTableAdapter As Global.APP_Monitor.APWGEN_GFTableAdapters.ErogantiDisponibiliTableAdapter
    Friend WithEvents gridFlex_GaF_AttivitaListino As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents VwGFAttivitaListinoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents APWGEN_GF2 As Global.APP_Monitor.APWGEN_GF
    Friend WithEvents Vw_GF_AttivitaListinoTableAdapter As Global.APP_Monitor.APWGEN_GFTableAdapters.vw_GF_AttivitaListinoTableAdapter
    Friend WithEvents rbn_Gaf_FattureInCloud As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rbn_GaF_CaricaClientiFiC As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbn_GaF_CaricaFattureFiC As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbn_GaF_ConnessioneFiC As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents tsmApriGuidaAllaFattura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbn_GaF_CancellaAttSvolta As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents tabGuidaAllaFatturaL As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup61 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rbn_GaFL_Riduci As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbn_GaF_RimuoviVoce As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbn_GaF_ApriSito As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator2 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents rbn_Mon_Cancella As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbn_Mon_chk_AggiornaAut As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents TimerRicontrolla As System.Windows.Forms.Timer
    Friend WithEvents TimerWakeup As System.Windows.Forms.Timer

End Class
