Imports System.ComponentModel
Imports C1.Win.FlexGrid


Imports FeniceUCCore
Partial Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form


    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Label67.Location = New System.Drawing.Point(9, 434)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(100, 15)
        Label67.TabIndex = 154
        Label67.Text = "Versione dupliche"
        LineaControl7.BackColor = System.Drawing.Color.Transparent
        LineaControl7.ColoreLinea = System.Drawing.Color.Black
        LineaControl7.Location = New System.Drawing.Point(6, 386)
        LineaControl7.Name = "LineaControl7"
        LineaControl7.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        LineaControl7.Size = New System.Drawing.Size(834, 2)
        LineaControl7.SpessoreLinea = 2
        LineaControl7.TabIndex = 152
        LineaControl7.Text = "LineaControl7"
        Label66.AutoSize = True
        Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label66.ForeColor = System.Drawing.Color.Blue
        Label66.Location = New System.Drawing.Point(6, 407)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(147, 15)
        Label66.TabIndex = 151
        Label66.Text = "ULTIMA ELABORAZIONE"
        Label65.AutoSize = True
        Label65.Location = New System.Drawing.Point(721, 362)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(39, 15)
        Label65.TabIndex = 150
        Label65.Text = "C.A.P."
        TNErca.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        TNErca.DataMember = "Erca"
        TNErca.DataSource = Nothing
        TNErca.DataSourceIndex = 0
        TNErca.Font = New System.Drawing.Font("Arial", 9.0!)
        TNErca.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        TNErca.Location = New System.Drawing.Point(775, 362)
        TNErca.MaxLength = 5
        TNErca.Name = "TNErca"
        TNErca.Size = New System.Drawing.Size(65, 23)
        TNErca.TabIndex = 149
        TNErca.Tag = "cap"
        TNErca.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TNErca.Tooltip = Nothing
        TXErcr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXErcr.DataMember = "Ercr"
        TXErcr.DataSource = Nothing
        TXErcr.DataSourceIndex = 0
        TXErcr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXErcr.Location = New System.Drawing.Point(140, 362)
        TXErcr.MaxLength = 40
        TXErcr.Name = "TXErcr"
        TXErcr.Size = New System.Drawing.Size(335, 23)
        TXErcr.TabIndex = 147
        TXErcr.Tag = "comune"
        TXErcr.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXErcr.Tooltip = Nothing
        Label64.AutoSize = True
        Label64.Location = New System.Drawing.Point(9, 362)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(53, 15)
        Label64.TabIndex = 148
        Label64.Text = "Comune"
        TXErpr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXErpr.DataMember = "Erpr"
        TXErpr.DataSource = Nothing
        TXErpr.DataSourceIndex = 0
        TXErpr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXErpr.Location = New System.Drawing.Point(615, 362)
        TXErpr.MaxLength = 2
        TXErpr.Name = "TXErpr"
        TXErpr.Size = New System.Drawing.Size(46, 23)
        TXErpr.TabIndex = 145
        TXErpr.Tag = "provincia"
        TXErpr.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXErpr.Tooltip = Nothing
        Label63.AutoSize = True
        Label63.Location = New System.Drawing.Point(546, 362)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(56, 15)
        Label63.TabIndex = 146
        Label63.Text = "Provincia"
        TXs10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXs10.DataMember = "s10"
        TXs10.DataSource = Nothing
        TXs10.DataSourceIndex = 0
        TXs10.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXs10.Location = New System.Drawing.Point(775, 333)
        TXs10.MaxLength = 4
        TXs10.Name = "TXs10"
        TXs10.Size = New System.Drawing.Size(65, 23)
        TXs10.TabIndex = 143
        TXs10.Tag = "codice"
        TXs10.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXs10.Tooltip = Nothing
        Label62.AutoSize = True
        Label62.Location = New System.Drawing.Point(669, 333)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(91, 15)
        Label62.TabIndex = 144
        Label62.Text = "Codice comune"
        TXErin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXErin.DataMember = "Erin"
        TXErin.DataSource = Nothing
        TXErin.DataSourceIndex = 0
        TXErin.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXErin.Location = New System.Drawing.Point(140, 333)
        TXErin.MaxLength = 40
        TXErin.Name = "TXErin"
        TXErin.Size = New System.Drawing.Size(335, 23)
        TXErin.TabIndex = 141
        TXErin.Tag = Nothing
        TXErin.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXErin.Tooltip = Nothing
        Label61.AutoSize = True
        Label61.Location = New System.Drawing.Point(9, 333)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(51, 15)
        Label61.TabIndex = 142
        Label61.Text = "Indirizzo"
        TXErpn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXErpn.DataMember = "Erpn"
        TXErpn.DataSource = Nothing
        TXErpn.DataSourceIndex = 0
        TXErpn.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXErpn.Location = New System.Drawing.Point(615, 304)
        TXErpn.MaxLength = 2
        TXErpn.Name = "TXErpn"
        TXErpn.Size = New System.Drawing.Size(46, 23)
        TXErpn.TabIndex = 138
        TXErpn.Tag = "provincia"
        TXErpn.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXErpn.Tooltip = Nothing
        TXErcn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXErcn.DataMember = "Ercn"
        TXErcn.DataSource = Nothing
        TXErcn.DataSourceIndex = 0
        TXErcn.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXErcn.Location = New System.Drawing.Point(140, 304)
        TXErcn.MaxLength = 40
        TXErcn.Name = "TXErcn"
        TXErcn.Size = New System.Drawing.Size(335, 23)
        TXErcn.TabIndex = 137
        TXErcn.Tag = "comune"
        TXErcn.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXErcn.Tooltip = Nothing
        Label59.AutoSize = True
        Label59.Location = New System.Drawing.Point(493, 304)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(109, 15)
        Label59.TabIndex = 140
        Label59.Text = "Provincia di nascita"
        Label60.AutoSize = True
        Label60.Location = New System.Drawing.Point(9, 304)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(106, 15)
        Label60.TabIndex = 139
        Label60.Text = "Comune di nascita"
        SXErsx.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        SXErsx.DataMember = "Ersx"
        SXErsx.DataSource = Nothing
        SXErsx.DataSourceIndex = 0
        SXErsx.Font = New System.Drawing.Font("Arial", 9.0!)
        SXErsx.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        SXErsx.Location = New System.Drawing.Point(446, 275)
        SXErsx.MaxLength = 1
        SXErsx.Name = "SXErsx"
        SXErsx.Size = New System.Drawing.Size(29, 23)
        SXErsx.TabIndex = 135
        SXErsx.Tag = Nothing
        SXErsx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        SXErsx.Tooltip = Nothing
        SXErsx.TooltipIntestazione = "SESSO"
        SXErsx.TooltipTesto = "Accetta valori <b>M</b> o <b>F</b><br>" & vbCrLf & "                        Doppio Click per compilazione automatica"
        Label58.AutoSize = True
        Label58.Location = New System.Drawing.Point(399, 278)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(36, 15)
        Label58.TabIndex = 136
        Label58.Text = "Sesso"
        DTErdn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        DTErdn.DataMember = "Erdn"
        DTErdn.DataSource = Nothing
        DTErdn.DataSourceIndex = 0
        DTErdn.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        DTErdn.Location = New System.Drawing.Point(140, 275)
        DTErdn.MaxLength = 10
        DTErdn.Name = "DTErdn"
        DTErdn.Size = New System.Drawing.Size(79, 23)
        DTErdn.TabIndex = 133
        DTErdn.Tag = Nothing
        DTErdn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        DTErdn.Tooltip = Nothing
        Label57.AutoSize = True
        Label57.Location = New System.Drawing.Point(9, 275)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(71, 15)
        Label57.TabIndex = 134
        Label57.Text = "Data nascita"
        CFErcf.Avviso = FeniceUCCore.ucCF.EAvviso.Messaggio
        CFErcf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        CFErcf.DataMember = "Ercf"
        CFErcf.DataSource = Nothing
        CFErcf.DataSourceIndex = 0
        CFErcf.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        CFErcf.Location = New System.Drawing.Point(653, 217)
        CFErcf.MaxLength = 16
        CFErcf.MinLength = 11
        CFErcf.Name = "CFErcf"
        CFErcf.Size = New System.Drawing.Size(187, 23)
        CFErcf.TabIndex = 131
        CFErcf.Tag = Nothing
        CFErcf.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        CFErcf.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        CFErcf.TooltipIntestazione = "COD. FISCALE"
        CFErcf.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        Label56.AutoSize = True
        Label56.Location = New System.Drawing.Point(531, 220)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(82, 15)
        Label56.TabIndex = 132
        Label56.Text = "Codice Fiscale"
        TXErno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXErno.DataMember = "Erno"
        TXErno.DataSource = Nothing
        TXErno.DataSourceIndex = 0
        TXErno.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXErno.Location = New System.Drawing.Point(140, 246)
        TXErno.MaxLength = 40
        TXErno.Name = "TXErno"
        TXErno.Size = New System.Drawing.Size(335, 23)
        TXErno.TabIndex = 129
        TXErno.Tag = Nothing
        TXErno.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXErno.Tooltip = Nothing
        Label55.AutoSize = True
        Label55.Location = New System.Drawing.Point(9, 249)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(40, 15)
        Label55.TabIndex = 130
        Label55.Text = "Nome"
        TXErco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXErco.DataMember = "Erco"
        TXErco.DataSource = Nothing
        TXErco.DataSourceIndex = 0
        TXErco.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXErco.Location = New System.Drawing.Point(140, 217)
        TXErco.MaxLength = 40
        TXErco.Name = "TXErco"
        TXErco.Size = New System.Drawing.Size(335, 23)
        TXErco.TabIndex = 127
        TXErco.Tag = Nothing
        TXErco.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXErco.Tooltip = Nothing
        Label54.AutoSize = True
        Label54.Location = New System.Drawing.Point(9, 220)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(60, 15)
        Label54.TabIndex = 128
        Label54.Text = "Cognome"
        Label53.AutoSize = True
        Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.ForeColor = System.Drawing.Color.Blue
        Label53.Location = New System.Drawing.Point(6, 199)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(190, 15)
        Label53.TabIndex = 125
        Label53.Text = "DATI ANAGRAFICI DELL'EREDE"
        LineaControl5.BackColor = System.Drawing.Color.Transparent
        LineaControl5.ColoreLinea = System.Drawing.Color.Black
        LineaControl5.Location = New System.Drawing.Point(6, 116)
        LineaControl5.Name = "LineaControl5"
        LineaControl5.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        LineaControl5.Size = New System.Drawing.Size(834, 2)
        LineaControl5.SpessoreLinea = 2
        LineaControl5.TabIndex = 122
        LineaControl5.Text = "LineaControl5"
        TXm2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXm2.DataMember = "m2"
        TXm2.DataSource = Nothing
        TXm2.DataSourceIndex = 0
        TXm2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXm2.ImpostaFont = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXm2.Location = New System.Drawing.Point(186, 36)
        TXm2.MaxLength = 180
        TXm2.Name = "TXm2"
        TXm2.Size = New System.Drawing.Size(664, 74)
        TXm2.TabIndex = 62
        TXm2.Tag = Nothing
        TXm2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXm2.Tooltip = Nothing
        TXm2.TooltipIntestazione = "Annotazioni libere al cedolino"
        TXm2.TooltipTesto = "Ctrl+INVIO per andare su nuova linea.<br> INVIO per confermare il testo"
        Label49.AutoSize = True
        Label49.Location = New System.Drawing.Point(6, 36)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(164, 15)
        Label49.TabIndex = 63
        Label49.Text = "Annotazioni libere al cedolino"
        Label50.AutoSize = True
        Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.ForeColor = System.Drawing.Color.Blue
        Label50.Location = New System.Drawing.Point(6, 12)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(174, 15)
        Label50.TabIndex = 61
        Label50.Text = "ANNOTAZIONI AL CEDOLINO"
        TabDP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TabDP.Controls.Add(SplitContainer1)
        TabDP.Location = New System.Drawing.Point(4, 24)
        TabDP.Name = "TabDP"
        TabDP.Padding = New System.Windows.Forms.Padding(3)
        TabDP.Size = New System.Drawing.Size(1292, 639)
        TabDP.TabIndex = 3
        TabDP.Text = "DP"
        TabDP.UseVisualStyleBackColor = True
        SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        SplitContainer1.Location = New System.Drawing.Point(3, 3)
        SplitContainer1.Name = "SplitContainer1"
        SplitContainer1.Panel1.Controls.Add(GridDP)
        SplitContainer1.Panel2.Controls.Add(E10)
        SplitContainer1.Panel2.Controls.Add(E1)
        SplitContainer1.Panel2.Controls.Add(E2)
        SplitContainer1.Panel2.Controls.Add(E3)
        SplitContainer1.Panel2.Controls.Add(E4)
        SplitContainer1.Panel2.Controls.Add(E5)
        SplitContainer1.Panel2.Controls.Add(DPRange1)
        SplitContainer1.Panel2.Controls.Add(chkMostraElaborati)
        SplitContainer1.Size = New System.Drawing.Size(1284, 631)
        SplitContainer1.SplitterDistance = 610
        SplitContainer1.TabIndex = 83
        GridDP.AllowEditing = True
        GridDP.Allowfiltering = True
        GridDP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GridDP.Location = New System.Drawing.Point(0, 0)
        GridDP.Name = "GridDP"
        GridDP.RowSel = -2
        GridDP.Size = New System.Drawing.Size(605, 629)
        GridDP.TabIndex = 82
        GridDP.ToolTip = ""
        GridDP.TopRow = -1
        GridDP.VisualizzaMenuContestuale = False
        E10.Location = New System.Drawing.Point(18, 518)
        E10.Name = "E10"
        E10.Size = New System.Drawing.Size(346, 23)
        E10.TabIndex = 23
        E10.Text = "Label1"
        E10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        E1.Location = New System.Drawing.Point(18, 464)
        E1.Name = "E1"
        E1.Size = New System.Drawing.Size(346, 23)
        E1.TabIndex = 21
        E1.Text = "Label1"
        E1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        E2.Location = New System.Drawing.Point(18, 495)
        E2.Name = "E2"
        E2.Size = New System.Drawing.Size(346, 23)
        E2.TabIndex = 20
        E2.Text = "Label1"
        E2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        E3.Location = New System.Drawing.Point(18, 541)
        E3.Name = "E3"
        E3.Size = New System.Drawing.Size(346, 23)
        E3.TabIndex = 19
        E3.Text = "Label1"
        E3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        E4.Location = New System.Drawing.Point(18, 564)
        E4.Name = "E4"
        E4.Size = New System.Drawing.Size(346, 23)
        E4.TabIndex = 18
        E4.Text = "Label1"
        E4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        E5.Location = New System.Drawing.Point(18, 587)
        E5.Name = "E5"
        E5.Size = New System.Drawing.Size(346, 23)
        E5.TabIndex = 17
        E5.Text = "Label1"
        E5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        DPRange1.Location = New System.Drawing.Point(13, 39)
        DPRange1.Name = "DPRange1"
        DPRange1.Pieno = False
        DPRange1.Size = New System.Drawing.Size(639, 398)
        DPRange1.TabIndex = 1
        chkMostraElaborati.AutoSize = True
        chkMostraElaborati.Location = New System.Drawing.Point(13, 14)
        chkMostraElaborati.Name = "chkMostraElaborati"
        chkMostraElaborati.Size = New System.Drawing.Size(112, 19)
        chkMostraElaborati.TabIndex = 0
        chkMostraElaborati.Text = "Mostra elaborati"
        chkMostraElaborati.UseVisualStyleBackColor = True
        TabFamiliari.Controls.Add(btnHelpFamiliari)
        TabFamiliari.Controls.Add(GridFamiliari)
        TabFamiliari.Location = New System.Drawing.Point(4, 24)
        TabFamiliari.Name = "TabFamiliari"
        TabFamiliari.Padding = New System.Windows.Forms.Padding(3)
        TabFamiliari.Size = New System.Drawing.Size(1292, 639)
        TabFamiliari.TabIndex = 4
        TabFamiliari.Text = "Familiari"
        TabFamiliari.UseVisualStyleBackColor = True
        btnHelpFamiliari.Location = New System.Drawing.Point(1206, 15)
        btnHelpFamiliari.Name = "btnHelpFamiliari"
        btnHelpFamiliari.Size = New System.Drawing.Size(80, 23)
        btnHelpFamiliari.TabIndex = 83
        btnHelpFamiliari.Text = "?"
        btnHelpFamiliari.UseVisualStyleBackColor = True
        GridFamiliari.AllowEditing = True
        GridFamiliari.Allowfiltering = True
        GridFamiliari.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridFamiliari.Location = New System.Drawing.Point(3, 3)
        GridFamiliari.Name = "GridFamiliari"
        GridFamiliari.RowSel = -2
        GridFamiliari.Size = New System.Drawing.Size(1197, 557)
        GridFamiliari.TabIndex = 0
        GridFamiliari.ToolTip = ""
        GridFamiliari.TopRow = -1
        GridFamiliari.VisualizzaMenuContestuale = False
        TabCollaborazioni.Controls.Add(CBs25)
        TabCollaborazioni.Controls.Add(Label122)
        TabCollaborazioni.Controls.Add(Label121)
        TabCollaborazioni.Controls.Add(CBs20)
        TabCollaborazioni.Controls.Add(CBs19)
        TabCollaborazioni.Controls.Add(Label120)
        TabCollaborazioni.Controls.Add(CBs21)
        TabCollaborazioni.Controls.Add(Label119)
        TabCollaborazioni.Controls.Add(Label118)
        TabCollaborazioni.Controls.Add(Label117)
        TabCollaborazioni.Controls.Add(CBs22)
        TabCollaborazioni.Location = New System.Drawing.Point(4, 24)
        TabCollaborazioni.Name = "TabCollaborazioni"
        TabCollaborazioni.Padding = New System.Windows.Forms.Padding(3)
        TabCollaborazioni.Size = New System.Drawing.Size(1292, 639)
        TabCollaborazioni.TabIndex = 5
        TabCollaborazioni.Text = "Collaborazioni"
        TabCollaborazioni.UseVisualStyleBackColor = True
        CBs25.DataMember = "s25"
        CBs25.DataSource = Nothing
        CBs25.DataSourceIndex = 0
        CBs25.Descrizione = Nothing
        CBs25.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        CBs25.ItemsDataSource = Nothing
        CBs25.Location = New System.Drawing.Point(155, 193)
        CBs25.Name = "CBs25"
        CBs25.Size = New System.Drawing.Size(593, 23)
        CBs25.TabIndex = 44
        CBs25.Tooltip = Nothing
        CBs25.TooltipIntestazione = Nothing
        CBs25.Valore = Nothing
        Label122.AutoSize = True
        Label122.Location = New System.Drawing.Point(7, 193)
        Label122.Name = "Label122"
        Label122.Size = New System.Drawing.Size(117, 15)
        Label122.TabIndex = 43
        Label122.Text = "Codice certificazione"
        Label121.AutoSize = True
        Label121.Location = New System.Drawing.Point(7, 153)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(142, 15)
        Label121.TabIndex = 42
        Label121.Text = "Codice attività UniEMENS"
        CBs20.DataMember = "s20"
        CBs20.DataSource = Nothing
        CBs20.DataSourceIndex = 0
        CBs20.Descrizione = Nothing
        CBs20.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        CBs20.ItemsDataSource = Nothing
        CBs20.Location = New System.Drawing.Point(155, 153)
        CBs20.Name = "CBs20"
        CBs20.Size = New System.Drawing.Size(593, 23)
        CBs20.TabIndex = 41
        CBs20.Tooltip = Nothing
        CBs20.TooltipIntestazione = Nothing
        CBs20.Valore = Nothing
        CBs19.DataMember = "s19"
        CBs19.DataSource = Nothing
        CBs19.DataSourceIndex = 0
        CBs19.Descrizione = Nothing
        CBs19.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        CBs19.ItemsDataSource = Nothing
        CBs19.Location = New System.Drawing.Point(155, 115)
        CBs19.Name = "CBs19"
        CBs19.Size = New System.Drawing.Size(593, 23)
        CBs19.TabIndex = 40
        CBs19.Tooltip = Nothing
        CBs19.TooltipIntestazione = Nothing
        CBs19.Valore = Nothing
        Label120.AutoSize = True
        Label120.Location = New System.Drawing.Point(7, 115)
        Label120.Name = "Label120"
        Label120.Size = New System.Drawing.Size(80, 15)
        Label120.TabIndex = 39
        Label120.Text = "Tipo rapporto"
        CBs21.DataMember = "s21"
        CBs21.DataSource = Nothing
        CBs21.DataSourceIndex = 0
        CBs21.Descrizione = Nothing
        CBs21.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        CBs21.ItemsDataSource = Nothing
        CBs21.Location = New System.Drawing.Point(155, 77)
        CBs21.Name = "CBs21"
        CBs21.Size = New System.Drawing.Size(593, 23)
        CBs21.TabIndex = 38
        CBs21.Tooltip = Nothing
        CBs21.TooltipIntestazione = Nothing
        CBs21.Valore = Nothing
        Label119.AutoSize = True
        Label119.Location = New System.Drawing.Point(7, 77)
        Label119.Name = "Label119"
        Label119.Size = New System.Drawing.Size(142, 15)
        Label119.TabIndex = 37
        Label119.Text = "Codice assic. obbligatoria"
        Label118.AutoSize = True
        Label118.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label118.ForeColor = System.Drawing.Color.Blue
        Label118.Location = New System.Drawing.Point(7, 12)
        Label118.Name = "Label118"
        Label118.Size = New System.Drawing.Size(197, 15)
        Label118.TabIndex = 36
        Label118.Text = "COLLABORAZIONI COORDINATE"
        Label117.AutoSize = True
        Label117.Location = New System.Drawing.Point(6, 40)
        Label117.Name = "Label117"
        Label117.Size = New System.Drawing.Size(108, 15)
        Label117.TabIndex = 35
        Label117.Text = "Codice attività GLA"
        CBs22.DataMember = "s22"
        CBs22.DataSource = Nothing
        CBs22.DataSourceIndex = 0
        CBs22.Descrizione = Nothing
        CBs22.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        CBs22.ItemsDataSource = Nothing
        CBs22.Location = New System.Drawing.Point(155, 40)
        CBs22.Name = "CBs22"
        CBs22.Size = New System.Drawing.Size(593, 23)
        CBs22.TabIndex = 0
        CBs22.Tooltip = Nothing
        CBs22.TooltipIntestazione = Nothing
        CBs22.Valore = Nothing
        TabAltriEnti.Controls.Add(LineaControl10)
        TabAltriEnti.Controls.Add(TXTCon)
        TabAltriEnti.Controls.Add(Label90)
        TabAltriEnti.Controls.Add(TXCap1)
        TabAltriEnti.Controls.Add(Label89)
        TabAltriEnti.Controls.Add(TXPvla)
        TabAltriEnti.Controls.Add(Label88)
        TabAltriEnti.Controls.Add(TXCNEL)
        TabAltriEnti.Controls.Add(Label87)
        TabAltriEnti.Controls.Add(Label86)
        TabAltriEnti.Controls.Add(TXCcon)
        TabAltriEnti.Controls.Add(Label85)
        TabAltriEnti.Controls.Add(Label84)
        TabAltriEnti.Controls.Add(TNs59)
        TabAltriEnti.Controls.Add(Label83)
        TabAltriEnti.Controls.Add(LineaControl9)
        TabAltriEnti.Controls.Add(CHPev1)
        TabAltriEnti.Controls.Add(Label82)
        TabAltriEnti.Controls.Add(CFs47)
        TabAltriEnti.Controls.Add(Label81)
        TabAltriEnti.Controls.Add(Label80)
        TabAltriEnti.Controls.Add(TNs12)
        TabAltriEnti.Controls.Add(Label79)
        TabAltriEnti.Controls.Add(CHo2)
        TabAltriEnti.Controls.Add(GBPermessoSoggiorno)
        TabAltriEnti.Controls.Add(Label73)
        TabAltriEnti.Controls.Add(CBs15)
        TabAltriEnti.Controls.Add(Label72)
        TabAltriEnti.Controls.Add(CBs07s)
        TabAltriEnti.Controls.Add(DTd01)
        TabAltriEnti.Controls.Add(Label71)
        TabAltriEnti.Controls.Add(TXNuff)
        TabAltriEnti.Controls.Add(Label70)
        TabAltriEnti.Controls.Add(Label69)
        TabAltriEnti.Controls.Add(PIIvad)
        TabAltriEnti.Controls.Add(Label52)
        TabAltriEnti.Controls.Add(TNMaen)
        TabAltriEnti.Controls.Add(Label51)
        TabAltriEnti.Controls.Add(RettangoloControl1)
        TabAltriEnti.Location = New System.Drawing.Point(4, 24)
        TabAltriEnti.Name = "TabAltriEnti"
        TabAltriEnti.Padding = New System.Windows.Forms.Padding(3)
        TabAltriEnti.Size = New System.Drawing.Size(1292, 639)
        TabAltriEnti.TabIndex = 6
        TabAltriEnti.Text = "Altri Enti"
        TabAltriEnti.UseVisualStyleBackColor = True
        LineaControl10.BackColor = System.Drawing.Color.Transparent
        LineaControl10.ColoreLinea = System.Drawing.Color.Black
        LineaControl10.Location = New System.Drawing.Point(409, 264)
        LineaControl10.Name = "LineaControl10"
        LineaControl10.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Verticale
        LineaControl10.Size = New System.Drawing.Size(1, 140)
        LineaControl10.SpessoreLinea = 1
        LineaControl10.TabIndex = 177
        LineaControl10.Text = "LineaControl10"
        TXTCon.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXTCon.DataMember = "Tcon"
        TXTCon.DataSource = Nothing
        TXTCon.DataSourceIndex = 0
        TXTCon.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXTCon.Location = New System.Drawing.Point(432, 442)
        TXTCon.MaxLength = 1
        TXTCon.Name = "TXTCon"
        TXTCon.Size = New System.Drawing.Size(33, 23)
        TXTCon.TabIndex = 175
        TXTCon.Tag = Nothing
        TXTCon.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXTCon.Tooltip = Nothing
        Label90.AutoSize = True
        Label90.Location = New System.Drawing.Point(475, 442)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(83, 15)
        Label90.TabIndex = 176
        Label90.Text = "Tipo contratto"
        TXCap1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXCap1.DataMember = "Cap1"
        TXCap1.DataSource = Nothing
        TXCap1.DataSourceIndex = 0
        TXCap1.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXCap1.Location = New System.Drawing.Point(126, 528)
        TXCap1.MaxLength = 4
        TXCap1.Name = "TXCap1"
        TXCap1.Size = New System.Drawing.Size(49, 23)
        TXCap1.TabIndex = 173
        TXCap1.Tag = Nothing
        TXCap1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXCap1.Tooltip = Nothing
        Label89.AutoSize = True
        Label89.Location = New System.Drawing.Point(9, 528)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(91, 15)
        Label89.TabIndex = 174
        Label89.Text = "Codice comune"
        TXPvla.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXPvla.DataMember = "Pvla"
        TXPvla.DataSource = Nothing
        TXPvla.DataSourceIndex = 0
        TXPvla.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXPvla.Location = New System.Drawing.Point(126, 500)
        TXPvla.MaxLength = 2
        TXPvla.Name = "TXPvla"
        TXPvla.Size = New System.Drawing.Size(46, 23)
        TXPvla.TabIndex = 171
        TXPvla.Tag = Nothing
        TXPvla.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXPvla.Tooltip = Nothing
        Label88.AutoSize = True
        Label88.Location = New System.Drawing.Point(8, 500)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(105, 15)
        Label88.TabIndex = 172
        Label88.Text = "Provincia di lavoro"
        TXCNEL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXCNEL.DataMember = "CNEL"
        TXCNEL.DataSource = Nothing
        TXCNEL.DataSourceIndex = 0
        TXCNEL.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXCNEL.Location = New System.Drawing.Point(126, 471)
        TXCNEL.MaxLength = 4
        TXCNEL.Name = "TXCNEL"
        TXCNEL.Size = New System.Drawing.Size(49, 23)
        TXCNEL.TabIndex = 169
        TXCNEL.Tag = Nothing
        TXCNEL.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXCNEL.Tooltip = Nothing
        Label87.AutoSize = True
        Label87.Location = New System.Drawing.Point(9, 471)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(116, 15)
        Label87.TabIndex = 170
        Label87.Text = "Cod. contratto CNEL"
        Label86.AutoSize = True
        Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.ForeColor = System.Drawing.Color.Blue
        Label86.Location = New System.Drawing.Point(9, 417)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(43, 15)
        Label86.TabIndex = 168
        Label86.Text = "VARIE"
        TXCcon.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXCcon.DataMember = "Ccon"
        TXCcon.DataSource = Nothing
        TXCcon.DataSourceIndex = 0
        TXCcon.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXCcon.Location = New System.Drawing.Point(126, 442)
        TXCcon.MaxLength = 4
        TXCcon.Name = "TXCcon"
        TXCcon.Size = New System.Drawing.Size(49, 23)
        TXCcon.TabIndex = 166
        TXCcon.Tag = Nothing
        TXCcon.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXCcon.Tooltip = Nothing
        Label85.AutoSize = True
        Label85.Location = New System.Drawing.Point(9, 442)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(112, 15)
        Label85.TabIndex = 167
        Label85.Text = "Cod. contratto INPS"
        Label84.AutoSize = True
        Label84.Location = New System.Drawing.Point(432, 373)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(123, 15)
        Label84.TabIndex = 165
        Label84.Text = "Codice sigla sindacale"
        TNs59.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        TNs59.DataMember = "s59"
        TNs59.DataSource = Nothing
        TNs59.DataSourceIndex = 0
        TNs59.Font = New System.Drawing.Font("Arial", 9.0!)
        TNs59.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        TNs59.Location = New System.Drawing.Point(561, 373)
        TNs59.MaxLength = 4
        TNs59.Name = "TNs59"
        TNs59.Size = New System.Drawing.Size(57, 23)
        TNs59.TabIndex = 164
        TNs59.Tag = Nothing
        TNs59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TNs59.Tooltip = Nothing
        Label83.AutoSize = True
        Label83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.ForeColor = System.Drawing.Color.Blue
        Label83.Location = New System.Drawing.Point(432, 347)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(80, 15)
        Label83.TabIndex = 163
        Label83.Text = "INPS UniCIG"
        LineaControl9.BackColor = System.Drawing.Color.Transparent
        LineaControl9.ColoreLinea = System.Drawing.Color.Black
        LineaControl9.Location = New System.Drawing.Point(409, 332)
        LineaControl9.Name = "LineaControl9"
        LineaControl9.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        LineaControl9.Size = New System.Drawing.Size(304, 1)
        LineaControl9.SpessoreLinea = 1
        LineaControl9.TabIndex = 162
        LineaControl9.Text = "LineaControl9"
        CHPev1.CheckBoxText = "Personale viaggiante"
        CHPev1.Checked = False
        CHPev1.DataMember = "Pev1"
        CHPev1.DataSourceIndex = 0
        CHPev1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CHPev1.ImpostaFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CHPev1.Location = New System.Drawing.Point(432, 305)
        CHPev1.Name = "CHPev1"
        CHPev1.Size = New System.Drawing.Size(153, 20)
        CHPev1.TabIndex = 161
        CHPev1.Tooltip = Nothing
        CHPev1.TooltipIntestazione = Nothing
        Label82.AutoSize = True
        Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
