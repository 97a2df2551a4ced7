Partial Class SistemaElaborazione
    Inherits System.Windows.Forms.Form


    Private WithEvents rbnGFimportaG As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents rbnGFimportaV As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents rbnGFesportaG As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents rbnGFesportaV As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents RibbonGroup6 As C1.Win.C1Ribbon.RibbonGroup
    Private WithEvents rbnGFchiudi As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents RibbonGroup5 As C1.Win.C1Ribbon.RibbonGroup
    Private WithEvents RibbonTab4 As C1.Win.C1Ribbon.RibbonTab
    Private WithEvents rbnGruppoGF As C1.Win.C1Ribbon.RibbonContextualTabGroup
    Private WithEvents rbnDettaglioVoci As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents rbnElencoTestate As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents RibbonGroup4 As C1.Win.C1Ribbon.RibbonGroup
    Private WithEvents RibbonGroup2 As C1.Win.C1Ribbon.RibbonGroup
    Private WithEvents rbnAffiancaVert As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents rbnAffiancaOriz As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents rbnSovrapponi As C1.Win.C1Ribbon.RibbonButton

    Private WithEvents rbnRicercaParametri As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents rbnGestioneFormule As C1.Win.C1Ribbon.RibbonButton
    Private WithEvents RibbonTab2 As C1.Win.C1Ribbon.RibbonTab
    Private WithEvents RibbonTopToolBar1 As C1.Win.C1Ribbon.RibbonTopToolBar
    Private WithEvents RibbonGroup1 As C1.Win.C1Ribbon.RibbonGroup
    Private WithEvents RibbonTab1 As C1.Win.C1Ribbon.RibbonTab
    Private WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Private WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Private WithEvents RibbonBottomToolBar1 As C1.Win.C1Ribbon.RibbonBottomToolBar
    Private WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents rbnGFDettaglio As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbnStartMenuGF As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbnStartMenuRP As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbnStartMenuET As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbnStartMenuDV As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator2 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents txtEroganteMain As System.Windows.Forms.TextBox
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents rbnlblUtente As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonSeparator3 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents rbnlblArchivio As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonSeparator4 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents rbnlblServer As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents rbnStartMenuChiudi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbnStartMenuS As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rbnSMSoffice2010s As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup17 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbnCmbCovDev As C1.Win.C1Ribbon.RibbonComboBox
    Friend WithEvents SelettoreCovDev1 As Galrira.selettoreCovDev
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4_CodDev As System.Windows.Forms.Panel
    Friend WithEvents txtNuovaVoce As C1.Win.C1Input.C1TextBox
    Friend WithEvents rbnSMSoffice2010 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbnSMSoffice2010b As C1.Win.C1Ribbon.RibbonButton


End Class
