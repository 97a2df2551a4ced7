Partial Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label123.Location = New System.Drawing.Point(411, 492)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(122, 15)
        Me.Label123.TabIndex = 128
        Me.Label123.Text = "Permessi evento PCM"
        Me.CFs71.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs71.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs71.DataMember = "s71"
        Me.CFs71.DataSource = Nothing
        Me.CFs71.DataSourceIndex = 0
        Me.CFs71.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs71.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs71.Location = New System.Drawing.Point(565, 488)
        Me.CFs71.MaxLength = 16
        Me.CFs71.MinLength = 11
        Me.CFs71.Name = "CFs71"
        Me.CFs71.Size = New System.Drawing.Size(187, 23)
        Me.CFs71.TabIndex = 127
        Me.CFs71.Tag = Nothing
        Me.CFs71.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs71.Tooltip = "PARTITA IVA#Accetta valori congrui di 11 caratteri"
        Me.CFs71.TooltipIntestazione = "COD. FISCALE"
        Me.CFs71.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'cmd131
        '
        Me.cmd131.Location = New System.Drawing.Point(149, 121)
        Me.cmd131.Name = "cmd131"
        Me.cmd131.Size = New System.Drawing.Size(19, 19)
        Me.cmd131.TabIndex = 126
        '
        'btnGestioneLogin
        '
        Me.btnGestioneLogin.Location = New System.Drawing.Point(758, 184)
        Me.btnGestioneLogin.Name = "btnGestioneLogin"
        Me.btnGestioneLogin.Size = New System.Drawing.Size(94, 37)
        Me.btnGestioneLogin.TabIndex = 125
        '
        'CHPev2
        '
        Me.CHPev2.CheckBoxText = "Esporta su UniEMENS"
        Me.CHPev2.Checked = False
        Me.CHPev2.DataMember = "Pev2"
        Me.CHPev2.DataSourceIndex = 0
        Me.CHPev2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHPev2.ImpostaFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHPev2.Location = New System.Drawing.Point(580, 216)
        Me.CHPev2.Name = "CHPev2"
        Me.CHPev2.Size = New System.Drawing.Size(172, 20)
        Me.CHPev2.TabIndex = 10
        Me.CHPev2.Tooltip = Nothing
        Me.CHPev2.TooltipIntestazione = Nothing
        '
        'CFCofiOld
        '
        Me.CFCofiOld.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFCofiOld.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFCofiOld.DataMember = "CofiOld"
        Me.CFCofiOld.DataSource = Nothing
        Me.CFCofiOld.DataSourceIndex = 0
        Me.CFCofiOld.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFCofiOld.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFCofiOld.Location = New System.Drawing.Point(146, 530)
        Me.CFCofiOld.MaxLength = 16
        Me.CFCofiOld.MinLength = 11
        Me.CFCofiOld.Name = "CFCofiOld"
        Me.CFCofiOld.Size = New System.Drawing.Size(187, 23)
        Me.CFCofiOld.TabIndex = 22
        Me.CFCofiOld.Tag = Nothing
        Me.CFCofiOld.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFCofiOld.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFCofiOld.TooltipIntestazione = "COD. FISCALE"
        Me.CFCofiOld.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(15, 530)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(128, 42)
        Me.Label48.TabIndex = 124
        Me.Label48.Text = "Codice fiscale precedente"
        '
        'LineaControl4
        '
        Me.LineaControl4.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl4.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl4.Location = New System.Drawing.Point(18, 522)
        Me.LineaControl4.Name = "LineaControl4"
        Me.LineaControl4.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl4.Size = New System.Drawing.Size(834, 2)
        Me.LineaControl4.SpessoreLinea = 2
        Me.LineaControl4.TabIndex = 122
        Me.LineaControl4.Text = "LineaControl4"
        '
        'LineaControl3
        '
        Me.LineaControl3.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl3.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl3.Location = New System.Drawing.Point(18, 236)
        Me.LineaControl3.Name = "LineaControl3"
        Me.LineaControl3.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl3.Size = New System.Drawing.Size(834, 2)
        Me.LineaControl3.SpessoreLinea = 2
        Me.LineaControl3.TabIndex = 121
        Me.LineaControl3.Text = "LineaControl3"
        '
        'LineaControl2
        '
        Me.LineaControl2.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl2.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl2.Location = New System.Drawing.Point(18, 143)
        Me.LineaControl2.Name = "LineaControl2"
        Me.LineaControl2.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl2.Size = New System.Drawing.Size(834, 2)
        Me.LineaControl2.SpessoreLinea = 2
        Me.LineaControl2.TabIndex = 120
        Me.LineaControl2.Text = "LineaControl2"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(758, 463)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(94, 15)
        Me.Label47.TabIndex = 119
        Me.Label47.Text = "azienda sanitaria"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(758, 433)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 15)
        Me.Label46.TabIndex = 118
        Me.Label46.Text = "familiare"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(758, 404)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 15)
        Me.Label45.TabIndex = 117
        Me.Label45.Text = "figlio"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(758, 375)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(34, 15)
        Me.Label44.TabIndex = 116
        Me.Label44.Text = "figlio"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(758, 346)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(34, 15)
        Me.Label43.TabIndex = 115
        Me.Label43.Text = "figlio"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(758, 317)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(34, 15)
        Me.Label42.TabIndex = 114
        Me.Label42.Text = "figlio"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(758, 288)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(34, 15)
        Me.Label41.TabIndex = 113
        Me.Label41.Text = "figlio"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(411, 433)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(108, 15)
        Me.Label40.TabIndex = 112
        Me.Label40.Text = "Congedi Legge 104"
        '
        'CFs61
        '
        Me.CFs61.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs61.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs61.DataMember = "s61"
        Me.CFs61.DataSource = Nothing
        Me.CFs61.DataSourceIndex = 0
        Me.CFs61.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs61.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs61.Location = New System.Drawing.Point(565, 430)
        Me.CFs61.MaxLength = 16
        Me.CFs61.MinLength = 11
        Me.CFs61.Name = "CFs61"
        Me.CFs61.Size = New System.Drawing.Size(187, 23)
        Me.CFs61.TabIndex = 20
        Me.CFs61.Tag = Nothing
        Me.CFs61.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs61.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs61.TooltipIntestazione = "COD. FISCALE"
        Me.CFs61.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(411, 404)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(149, 15)
        Me.Label39.TabIndex = 110
        Me.Label39.Text = "Congedi malattia bambino"
        '
        'CFs67
        '
        Me.CFs67.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs67.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs67.DataMember = "s67"
        Me.CFs67.DataSource = Nothing
        Me.CFs67.DataSourceIndex = 0
        Me.CFs67.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs67.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs67.Location = New System.Drawing.Point(565, 401)
        Me.CFs67.MaxLength = 16
        Me.CFs67.MinLength = 11
        Me.CFs67.Name = "CFs67"
        Me.CFs67.Size = New System.Drawing.Size(187, 23)
        Me.CFs67.TabIndex = 19
        Me.CFs67.Tag = Nothing
        Me.CFs67.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs67.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs67.TooltipIntestazione = "COD. FISCALE"
        Me.CFs67.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(411, 375)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(142, 15)
        Me.Label38.TabIndex = 108
        Me.Label38.Text = "Congedi ore allattamento"
        '
        'CFs68
        '
        Me.CFs68.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs68.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs68.DataMember = "s68"
        Me.CFs68.DataSource = Nothing
        Me.CFs68.DataSourceIndex = 0
        Me.CFs68.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs68.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs68.Location = New System.Drawing.Point(565, 372)
        Me.CFs68.MaxLength = 16
        Me.CFs68.MinLength = 11
        Me.CFs68.Name = "CFs68"
        Me.CFs68.Size = New System.Drawing.Size(187, 23)
        Me.CFs68.TabIndex = 18
        Me.CFs68.Tag = Nothing
        Me.CFs68.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs68.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs68.TooltipIntestazione = "COD. FISCALE"
        Me.CFs68.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(411, 346)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(101, 15)
        Me.Label37.TabIndex = 106
        Me.Label37.Text = "Congedi parentali"
        '
        'CFs48
        '
        Me.CFs48.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs48.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs48.DataMember = "s48"
        Me.CFs48.DataSource = Nothing
        Me.CFs48.DataSourceIndex = 0
        Me.CFs48.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs48.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs48.Location = New System.Drawing.Point(565, 343)
        Me.CFs48.MaxLength = 16
        Me.CFs48.MinLength = 11
        Me.CFs48.Name = "CFs48"
        Me.CFs48.Size = New System.Drawing.Size(187, 23)
        Me.CFs48.TabIndex = 17
        Me.CFs48.Tag = Nothing
        Me.CFs48.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs48.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs48.TooltipIntestazione = "COD. FISCALE"
        Me.CFs48.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(411, 463)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(152, 15)
        Me.Label36.TabIndex = 104
        Me.Label36.Text = "Idoneità/Donazione sangue"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(411, 317)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(115, 15)
        Me.Label35.TabIndex = 103
        Me.Label35.Text = "Congedi di paternità"
        '
        'PIs70
        '
        Me.PIs70.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.PIs70.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PIs70.DataMember = "s70"
        Me.PIs70.DataSource = Nothing
        Me.PIs70.DataSourceIndex = 0
        Me.PIs70.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.PIs70.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.PIs70.Location = New System.Drawing.Point(565, 459)
        Me.PIs70.MaxLength = 16
        Me.PIs70.MinLength = 11
        Me.PIs70.Name = "PIs70"
        Me.PIs70.Size = New System.Drawing.Size(187, 23)
        Me.PIs70.TabIndex = 21
        Me.PIs70.Tag = Nothing
        Me.PIs70.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.PIs70.Tooltip = "PARTITA IVA#Accetta valori congrui di 11 caratteri"
        Me.PIs70.TooltipIntestazione = "COD. FISCALE"
        Me.PIs70.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'CFs60
        '
        Me.CFs60.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs60.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs60.DataMember = "s60"
        Me.CFs60.DataSource = Nothing
        Me.CFs60.DataSourceIndex = 0
        Me.CFs60.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs60.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs60.Location = New System.Drawing.Point(565, 314)
        Me.CFs60.MaxLength = 16
        Me.CFs60.MinLength = 11
        Me.CFs60.Name = "CFs60"
        Me.CFs60.Size = New System.Drawing.Size(187, 23)
        Me.CFs60.TabIndex = 16
        Me.CFs60.Tag = Nothing
        Me.CFs60.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs60.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs60.TooltipIntestazione = "COD. FISCALE"
        Me.CFs60.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'CFs66
        '
        Me.CFs66.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs66.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs66.DataMember = "s66"
        Me.CFs66.DataSource = Nothing
        Me.CFs66.DataSourceIndex = 0
        Me.CFs66.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs66.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs66.Location = New System.Drawing.Point(565, 285)
        Me.CFs66.MaxLength = 16
        Me.CFs66.MinLength = 11
        Me.CFs66.Name = "CFs66"
        Me.CFs66.Size = New System.Drawing.Size(187, 23)
        Me.CFs66.TabIndex = 15
        Me.CFs66.Tag = Nothing
        Me.CFs66.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs66.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs66.TooltipIntestazione = "COD. FISCALE"
        Me.CFs66.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(411, 288)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(119, 15)
        Me.Label34.TabIndex = 89
        Me.Label34.Text = "Congedi di maternità"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(568, 262)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(109, 15)
        Me.Label33.TabIndex = 87
        Me.Label33.Text = "CODICE FISCALE"
        '
        'CFs45
        '
        Me.CFs45.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs45.DataMember = "s45"
        Me.CFs45.DataSource = Nothing
        Me.CFs45.DataSourceIndex = 0
        Me.CFs45.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs45.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs45.Location = New System.Drawing.Point(149, 372)
        Me.CFs45.MaxLength = 16
        Me.CFs45.MinLength = 11
        Me.CFs45.Name = "CFs45"
        Me.CFs45.Size = New System.Drawing.Size(187, 23)
        Me.CFs45.TabIndex = 14
        Me.CFs45.Tag = Nothing
        Me.CFs45.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs45.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs45.TooltipIntestazione = "COD. FISCALE"
        Me.CFs45.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(125, 375)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(21, 15)
        Me.Label32.TabIndex = 86
        Me.Label32.Text = "(4)"
        '
        'CFs44
        '
        Me.CFs44.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs44.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs44.DataMember = "s44"
        Me.CFs44.DataSource = Nothing
        Me.CFs44.DataSourceIndex = 0
        Me.CFs44.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs44.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs44.Location = New System.Drawing.Point(149, 343)
        Me.CFs44.MaxLength = 16
        Me.CFs44.MinLength = 11
        Me.CFs44.Name = "CFs44"
        Me.CFs44.Size = New System.Drawing.Size(187, 23)
        Me.CFs44.TabIndex = 13
        Me.CFs44.Tag = Nothing
        Me.CFs44.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs44.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs44.TooltipIntestazione = "COD. FISCALE"
        Me.CFs44.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(125, 346)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(21, 15)
        Me.Label31.TabIndex = 84
        Me.Label31.Text = "(3)"
        '
        'CFs43
        '
        Me.CFs43.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs43.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs43.DataMember = "s43"
        Me.CFs43.DataSource = Nothing
        Me.CFs43.DataSourceIndex = 0
        Me.CFs43.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs43.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs43.Location = New System.Drawing.Point(149, 314)
        Me.CFs43.MaxLength = 16
        Me.CFs43.MinLength = 11
        Me.CFs43.Name = "CFs43"
        Me.CFs43.Size = New System.Drawing.Size(187, 23)
        Me.CFs43.TabIndex = 12
        Me.CFs43.Tag = Nothing
        Me.CFs43.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs43.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs43.TooltipIntestazione = "COD. FISCALE"
        Me.CFs43.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(125, 317)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(21, 15)
        Me.Label30.TabIndex = 82
        Me.Label30.Text = "(2)"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(15, 285)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(111, 57)
        Me.Label29.TabIndex = 80
        Me.Label29.Text = "C.F. soggetto a cui si riferisce la spesa rimborsata"
        '
        'CFs42
        '
        Me.CFs42.Avviso = FeniceUCCore.ucCF.EAvviso.AvvisoLungFallita
        Me.CFs42.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFs42.DataMember = "s42"
        Me.CFs42.DataSource = Nothing
        Me.CFs42.DataSourceIndex = 0
        Me.CFs42.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs42.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.CFs42.Location = New System.Drawing.Point(149, 285)
        Me.CFs42.MaxLength = 16
        Me.CFs42.MinLength = 11
        Me.CFs42.Name = "CFs42"
        Me.CFs42.Size = New System.Drawing.Size(187, 23)
        Me.CFs42.TabIndex = 11
        Me.CFs42.Tag = Nothing
        Me.CFs42.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFs42.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs42.TooltipIntestazione = "COD. FISCALE"
        Me.CFs42.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(125, 288)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(21, 15)
        Me.Label28.TabIndex = 79
        Me.Label28.Text = "(1)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(18, 262)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 15)
        Me.Label27.TabIndex = 77
        Me.Label27.Text = "WELFARE"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(329, 216)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 15)
        Me.Label26.TabIndex = 76
        Me.Label26.Text = "Cellulare"
        '
        'TNs03
        '
        Me.TNs03.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNs03.DataMember = "s03"
        Me.TNs03.DataSource = Nothing
        Me.TNs03.DataSourceIndex = 0
        Me.TNs03.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs03.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs03.Location = New System.Drawing.Point(398, 213)
        Me.TNs03.MaxLength = 15
        Me.TNs03.Name = "TNs03"
        Me.TNs03.Size = New System.Drawing.Size(160, 23)
        Me.TNs03.TabIndex = 9
        Me.TNs03.Tag = Nothing
        Me.TNs03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TNs03.Tooltip = Nothing
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(18, 216)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 15)
        Me.Label25.TabIndex = 74
        Me.Label25.Text = "Telefono"
        '
        'TNTedi
        '
        Me.TNTedi.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTedi.DataMember = "Tedi"
        Me.TNTedi.DataSource = Nothing
        Me.TNTedi.DataSourceIndex = 0
        Me.TNTedi.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTedi.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTedi.Location = New System.Drawing.Point(149, 213)
        Me.TNTedi.MaxLength = 15
        Me.TNTedi.Name = "TNTedi"
        Me.TNTedi.Size = New System.Drawing.Size(160, 23)
        Me.TNTedi.TabIndex = 8
        Me.TNTedi.Tag = Nothing
        Me.TNTedi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TNTedi.Tooltip = Nothing
        '
        'EMs01
        '
        Me.EMs01.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.EMs01.DataMember = "s01"
        Me.EMs01.DataSource = Nothing
        Me.EMs01.DataSourceIndex = 0
        Me.EMs01.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.EMs01.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.EMs01.Location = New System.Drawing.Point(149, 184)
        Me.EMs01.MaxLength = 50
        Me.EMs01.Name = "EMs01"
        Me.EMs01.Size = New System.Drawing.Size(603, 23)
        Me.EMs01.TabIndex = 7
        Me.EMs01.Tag = Nothing
        Me.EMs01.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.EMs01.Tooltip = Nothing
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(18, 187)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 15)
        Me.Label24.TabIndex = 71
        Me.Label24.Text = "Indirizzo e-mail"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(18, 125)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 15)
        Me.Label23.TabIndex = 69
        Me.Label23.Text = "Imposta DP(131)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(18, 164)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 15)
        Me.Label22.TabIndex = 68
        Me.Label22.Text = "RECAPITI"
        '
        'TXs11
        '
        Me.TXs11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs11.DataMember = "s11"
        Me.TXs11.DataSource = Nothing
        Me.TXs11.DataSourceIndex = 0
        Me.TXs11.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TXs11.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TXs11.Location = New System.Drawing.Point(508, 91)
        Me.TXs11.MaxLength = 12
        Me.TXs11.Name = "TXs11"
        Me.TXs11.Size = New System.Drawing.Size(244, 23)
        Me.TXs11.TabIndex = 5
        Me.TXs11.Tag = Nothing
        Me.TXs11.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs11.Tooltip = Nothing
        '
        'TXDoba
        '
        Me.TXDoba.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXDoba.DataMember = "Doba"
        Me.TXDoba.DataSource = Nothing
        Me.TXDoba.DataSourceIndex = 0
        Me.TXDoba.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TXDoba.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TXDoba.Location = New System.Drawing.Point(508, 36)
        Me.TXDoba.MaxLength = 30
        Me.TXDoba.Name = "TXDoba"
        Me.TXDoba.Size = New System.Drawing.Size(244, 23)
        Me.TXDoba.TabIndex = 2
        Me.TXDoba.Tag = Nothing
        Me.TXDoba.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXDoba.Tooltip = Nothing
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(411, 97)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(91, 15)
        Me.Label21.TabIndex = 65
        Me.Label21.Text = "Cod. carta prep."
        '
        'TXs09
        '
        Me.TXs09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs09.DataMember = "s09"
        Me.TXs09.DataSource = Nothing
        Me.TXs09.DataSourceIndex = 0
        Me.TXs09.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TXs09.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TXs09.Location = New System.Drawing.Point(149, 91)
        Me.TXs09.MaxLength = 27
        Me.TXs09.Name = "TXs09"
        Me.TXs09.Size = New System.Drawing.Size(244, 23)
        Me.TXs09.TabIndex = 4
        Me.TXs09.Tag = Nothing
        Me.TXs09.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs09.Tooltip = Nothing
        Me.TXs09.TooltipIntestazione = "IBAN"
        Me.TXs09.TooltipTesto = "Doppio clic per la verifica del codice inserito"
        '
        'TXFiba
        '
        Me.TXFiba.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXFiba.DataMember = "Fiba"
        Me.TXFiba.DataSource = Nothing
        Me.TXFiba.DataSourceIndex = 0
        Me.TXFiba.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TXFiba.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TXFiba.Location = New System.Drawing.Point(149, 62)
        Me.TXFiba.MaxLength = 20
        Me.TXFiba.Name = "TXFiba"
        Me.TXFiba.Size = New System.Drawing.Size(244, 23)
        Me.TXFiba.TabIndex = 3
        Me.TXFiba.Tag = Nothing
        Me.TXFiba.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXFiba.Tooltip = Nothing
        '
        'TXs02
        '
        Me.TXs02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs02.DataMember = "s02"
        Me.TXs02.DataSource = Nothing
        Me.TXs02.DataSourceIndex = 0
        Me.TXs02.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TXs02.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TXs02.Location = New System.Drawing.Point(149, 36)
        Me.TXs02.MaxLength = 30
        Me.TXs02.Name = "TXs02"
        Me.TXs02.Size = New System.Drawing.Size(244, 23)
        Me.TXs02.TabIndex = 1
        Me.TXs02.Tag = Nothing
        Me.TXs02.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs02.Tooltip = Nothing
        Me.TXs02.TooltipIntestazione = "Intestatario del conto"
        Me.TXs02.TooltipTesto = "Da impostare se diverso dal percipiente"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(18, 97)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 15)
        Me.Label17.TabIndex = 63
        Me.Label17.Text = "Codice IBAN"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(18, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 15)
        Me.Label18.TabIndex = 62
        Me.Label18.Text = "Filiale/Agenzia"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(411, 39)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 15)
        Me.Label19.TabIndex = 61
        Me.Label19.Text = "Domic. bancario"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(18, 39)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(119, 15)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "Intestatario del conto"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(18, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(153, 15)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "COORDINATE BANCARIE"
        '
        'TabVarie
        '
        Me.TabVarie.Controls.Add(Me.DTs16)
        Me.TabVarie.Controls.Add(Me.Label125)
        Me.TabVarie.Controls.Add(Me.Label124)
        Me.TabVarie.Controls.Add(Me.LineaControl6)
        Me.TabVarie.Controls.Add(Me.CHo1)
        Me.TabVarie.Controls.Add(Me.DTd04)
        Me.TabVarie.Controls.Add(Me.Label68)
        Me.TabVarie.Controls.Add(Me.TXs36)
        Me.TabVarie.Controls.Add(Me.Label67)
        Me.TabVarie.Controls.Add(Me.LineaControl7)
        Me.TabVarie.Controls.Add(Me.Label66)
        Me.TabVarie.Controls.Add(Me.Label65)
        Me.TabVarie.Controls.Add(Me.TNErca)
        Me.TabVarie.Controls.Add(Me.TXErcr)
        Me.TabVarie.Controls.Add(Me.Label64)
        Me.TabVarie.Controls.Add(Me.TXErpr)
        Me.TabVarie.Controls.Add(Me.Label63)
        Me.TabVarie.Controls.Add(Me.TXs10)
        Me.TabVarie.Controls.Add(Me.Label62)
        Me.TabVarie.Controls.Add(Me.TXErin)
        Me.TabVarie.Controls.Add(Me.Label61)
        Me.TabVarie.Controls.Add(Me.TXErpn)
        Me.TabVarie.Controls.Add(Me.TXErcn)
        Me.TabVarie.Controls.Add(Me.Label59)
        Me.TabVarie.Controls.Add(Me.Label60)
        Me.TabVarie.Controls.Add(Me.SXErsx)
        Me.TabVarie.Controls.Add(Me.Label58)
        Me.TabVarie.Controls.Add(Me.DTErdn)
        Me.TabVarie.Controls.Add(Me.Label57)
        Me.TabVarie.Controls.Add(Me.CFErcf)
        Me.TabVarie.Controls.Add(Me.Label56)
        Me.TabVarie.Controls.Add(Me.TXErno)
        Me.TabVarie.Controls.Add(Me.Label55)
        Me.TabVarie.Controls.Add(Me.TXErco)
        Me.TabVarie.Controls.Add(Me.Label54)
        Me.TabVarie.Controls.Add(Me.Label53)
        Me.TabVarie.Controls.Add(Me.LineaControl5)
        Me.TabVarie.Controls.Add(Me.TXm2)
        Me.TabVarie.Controls.Add(Me.Label49)
        Me.TabVarie.Controls.Add(Me.Label50)
        Me.TabVarie.Location = New System.Drawing.Point(4, 24)
        Me.TabVarie.Name = "TabVarie"
        Me.TabVarie.Padding = New System.Windows.Forms.Padding(3)
        Me.TabVarie.Size = New System.Drawing.Size(1292, 639)
        Me.TabVarie.TabIndex = 2
        Me.TabVarie.Text = "Varie"
        Me.TabVarie.UseVisualStyleBackColor = True
        '
        'DTs16
        '
        Me.DTs16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTs16.DataMember = "s16"
        Me.DTs16.DataSource = Nothing
        Me.DTs16.DataSourceIndex = 0
        Me.DTs16.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTs16.Location = New System.Drawing.Point(140, 149)
        Me.DTs16.MaxLength = 10
        Me.DTs16.Name = "DTs16"
        Me.DTs16.Size = New System.Drawing.Size(79, 23)
        Me.DTs16.TabIndex = 161
        Me.DTs16.Tag = Nothing
        Me.DTs16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTs16.Tooltip = Nothing
        Me.DTs16.TooltipIntestazione = Nothing
        Me.DTs16.TooltipTesto = Nothing
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(9, 149)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(118, 42)
        Me.Label125.TabIndex = 162
        Me.Label125.Text = "Data ricezione Mod. 730 rettificativo"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Blue
        Me.Label124.Location = New System.Drawing.Point(9, 121)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(402, 15)
        Me.Label124.TabIndex = 160
        Me.Label124.Text = "DATI DEL C.A.F. O PROFESSIONISTA ABILITATO (Mod. 770 Quadro LD)"
        '
        'LineaControl6
        '
        Me.LineaControl6.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl6.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl6.Location = New System.Drawing.Point(6, 194)
        Me.LineaControl6.Name = "LineaControl6"
        Me.LineaControl6.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl6.Size = New System.Drawing.Size(834, 2)
        Me.LineaControl6.SpessoreLinea = 2
        Me.LineaControl6.TabIndex = 159
        Me.LineaControl6.Text = "LineaControl6"
        '
        'CHo1
        '
        Me.CHo1.CheckBoxText = "Mantieni a chiusura mese"
        Me.CHo1.Checked = False
        Me.CHo1.DataMember = "o1"
        Me.CHo1.DataSourceIndex = 0
        Me.CHo1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHo1.ImpostaFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHo1.Location = New System.Drawing.Point(9, 90)
        Me.CHo1.Name = "CHo1"
        Me.CHo1.Size = New System.Drawing.Size(171, 20)
        Me.CHo1.TabIndex = 158
        Me.CHo1.Tooltip = Nothing
        Me.CHo1.TooltipIntestazione = Nothing
        '
        'DTd04
        '
        Me.DTd04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTd04.DataMember = "d04"
        Me.DTd04.DataSource = Nothing
        Me.DTd04.DataSourceIndex = 0
        Me.DTd04.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTd04.Location = New System.Drawing.Point(140, 463)
        Me.DTd04.MaxLength = 10
        Me.DTd04.Name = "DTd04"
        Me.DTd04.Size = New System.Drawing.Size(152, 23)
        Me.DTd04.TabIndex = 157
        Me.DTd04.Tag = Nothing
        Me.DTd04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTd04.Tooltip = Nothing
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(9, 406)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(31, 15)
        Me.Label68.TabIndex = 156
        Me.Label68.Text = "Data"
        '
        'TXs36
        '
        Me.TXs36.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs36.DataMember = "s36"
        Me.TXs36.DataSource = Nothing
        Me.TXs36.DataSourceIndex = 0
        Me.TXs36.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs36.Location = New System.Drawing.Point(140, 434)
        Me.TXs36.MaxLength = 40
        Me.TXs36.Name = "TXs36"
        Me.TXs36.Size = New System.Drawing.Size(152, 23)
        Me.TXs36.TabIndex = 153
        Me.TXs36.Tag = Nothing
        Me.TXs36.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs36.Tooltip = Nothing
        '
        'Label67
        '
        Me.Label67.AutoSize = True
    End Sub


End Class
