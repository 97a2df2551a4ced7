Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents rb_AC_Brano As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AC_B_AggiungiBrano As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AC_B_RimuoviBrani As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator3 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents rb_AB_Cantante As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AB_C_AggiungiCantante As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AB_C_RimuoviCantante As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AB_LC As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AB_LC_AggiungiLabelCopy As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AB_LC_RimuoviLabelCopy As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_ALC_Brano As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_ALC_B_AggiungiBrani As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_ALC_B_RimuoviBrani As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator4 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents rb_AB_ImportaBraniLC As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_ALC_ImportaBraniLC As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents CSelettore As cnt_SelettoreAna
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonButton1 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents rbn_tabR As C1.Win.C1Ribbon.RibbonContextualTabGroup
    Friend WithEvents rbn_GR As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup12 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rb_GR_Chiudi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AC_GeneraReport As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_ALC_GeneraReport As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AB_StoricoBrani As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AB_StoricoB_Manuale As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AB_StoricoB_Rimuovi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator2 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonSeparator5 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonSeparator6 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonSeparator7 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents rb_AdL_ReportB_Anomalie As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_ALC_Rilevazioni As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_ALC_Rilevazione_Manuale As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AdL_LogEventi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rbn_tabI As C1.Win.C1Ribbon.RibbonContextualTabGroup
    Friend WithEvents rbn_LE As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup13 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rb_LE_Chiudi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup14 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rb_LE_GeneraReport As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents fDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RibbonGroup15 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents rb_AdL_GuidaInLinea As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents rb_AC_LabelCopy As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents rb_AC_LC_AggiungiLC As C1.Win.C1Ribbon.RibbonButton

End Class
