Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents rb_ALC_B_AggiuntaRapida As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_VerificaAggiornamenti As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents FB1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents rb_C As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup16 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rb_C_Mensile As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_C_Periodica As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup17 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rb_C_Rilevazioni As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup18 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rb_C_Consolida As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents rb_AdL_MenuReportArtisti As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AdL_SoloArtisti As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_mArtLC As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AdL_ArtLCa As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_ArtLCb As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_mArtB As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AdL_ArtBa As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_ArtBb As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AB_GeneraReport As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AB_GeneraReport_Rilevazioni As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AB_GeneraReport_Output As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_ReportEB As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AdL_ReportEB_Rilevazioni As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_ReportEB_Output As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_ArtBc As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rb_AdL_ReportCM As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AdL_ReportCM_Lista As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_ReportCM_DA As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_ReportCM_DB As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup19 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rb_C_Integra As C1.Win.C1Ribbon.RibbonButton
End Class
