Partial Class frmMalattia
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(178, 20)
        Me.Label95.TabIndex = 280
        Me.Label95.Text = "PRATICA PRECEDENTE"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label92.Location = New System.Drawing.Point(9, 557)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(88, 14)
        Me.Label92.TabIndex = 279
        Me.Label92.Text = "03 - 2/5 del 50%"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label93.Location = New System.Drawing.Point(9, 580)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(79, 14)
        Me.Label93.TabIndex = 278
        Me.Label93.Text = "04 - Al 66,66%"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label94.Location = New System.Drawing.Point(9, 603)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(103, 14)
        Me.Label94.TabIndex = 277
        Me.Label94.Text = "05 - 2/5 del 66,66%"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label89.Location = New System.Drawing.Point(9, 626)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(64, 14)
        Me.Label89.TabIndex = 276
        Me.Label89.Text = "06 - Al 60%"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label90.Location = New System.Drawing.Point(9, 649)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(88, 14)
        Me.Label90.TabIndex = 275
        Me.Label90.Text = "07 - 2/5 del 60%"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label91.Location = New System.Drawing.Point(9, 672)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(70, 14)
        Me.Label91.TabIndex = 274
        Me.Label91.Text = "08 - All' 80%"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label88.Location = New System.Drawing.Point(9, 695)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(94, 14)
        Me.Label88.TabIndex = 273
        Me.Label88.Text = "09 - 2/5 dell' 80%"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label87.Location = New System.Drawing.Point(9, 718)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(144, 14)
        Me.Label87.TabIndex = 272
        Me.Label87.Text = "10 - Ast. Obbligatoria 80%"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label86.Location = New System.Drawing.Point(9, 741)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(134, 14)
        Me.Label86.TabIndex = 271
        Me.Label86.Text = "11 - Ast. Facoltativa 30%"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label85.Location = New System.Drawing.Point(9, 534)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(64, 14)
        Me.Label85.TabIndex = 270
        Me.Label85.Text = "02 - Al 50%"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label84.Location = New System.Drawing.Point(9, 511)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(74, 14)
        Me.Label84.TabIndex = 269
        Me.Label84.Text = "01 - Carenza"
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(885, 810)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(155, 19)
        Me.Label83.TabIndex = 268
        Me.Label83.Text = "RETRIBUZIONE PERSA"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NDND61
        '
        Me.NDND61.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND61.DataMember = "ND61"
        Me.NDND61.DataSource = Nothing
        Me.NDND61.DataSourceIndex = 0
        Me.NDND61.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND61.Location = New System.Drawing.Point(1050, 808)
        Me.NDND61.MaxLength = 32767
        Me.NDND61.Name = "NDND61"
        Me.NDND61.NumDecimali = 2
        Me.NDND61.Size = New System.Drawing.Size(90, 23)
        Me.NDND61.TabIndex = 267
        Me.NDND61.Tag = Nothing
        Me.NDND61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND61.TooltipIntestazione = Nothing
        Me.NDND61.TooltipTesto = Nothing
        '
        'CHRicalcola
        '
        Me.CHRicalcola.CheckBoxText = "Ricalcolo automatico sezioni"
        Me.CHRicalcola.Checked = False
        Me.CHRicalcola.DataMember = "Ricalcola"
        Me.CHRicalcola.DataSourceIndex = 0
        Me.CHRicalcola.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHRicalcola.Location = New System.Drawing.Point(740, 356)
        Me.CHRicalcola.Name = "CHRicalcola"
        Me.CHRicalcola.Size = New System.Drawing.Size(202, 20)
        Me.CHRicalcola.TabIndex = 265
        Me.CHRicalcola.Tooltip = Nothing
        Me.CHRicalcola.TooltipIntestazione = Nothing
        '
        'CHFamCar
        '
        Me.CHFamCar.CheckBoxText = "Familiari a carico"
        Me.CHFamCar.Checked = False
        Me.CHFamCar.DataMember = "FamCar"
        Me.CHFamCar.DataSourceIndex = 0
        Me.CHFamCar.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHFamCar.Location = New System.Drawing.Point(515, 177)
        Me.CHFamCar.Name = "CHFamCar"
        Me.CHFamCar.Size = New System.Drawing.Size(140, 20)
        Me.CHFamCar.TabIndex = 263
        Me.CHFamCar.Tooltip = Nothing
        Me.CHFamCar.TooltipIntestazione = Nothing
        '
        'fr_Precedente
        '
        Me.fr_Precedente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fr_Precedente.Controls.Add(Me.Label82)
        Me.fr_Precedente.Controls.Add(Me.TNTN29)
        Me.fr_Precedente.Controls.Add(Me.Label81)
        Me.fr_Precedente.Controls.Add(Me.DTDT45)
        Me.fr_Precedente.Controls.Add(Me.Label80)
        Me.fr_Precedente.Controls.Add(Me.DTDT44)
        Me.fr_Precedente.Controls.Add(Me.Label79)
        Me.fr_Precedente.Controls.Add(Me.TNTN28)
        Me.fr_Precedente.Enabled = False
        Me.fr_Precedente.Location = New System.Drawing.Point(740, 52)
        Me.fr_Precedente.Name = "fr_Precedente"
        Me.fr_Precedente.Size = New System.Drawing.Size(178, 120)
        Me.fr_Precedente.TabIndex = 262
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label82.Location = New System.Drawing.Point(3, 79)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(43, 14)
        Me.Label82.TabIndex = 113
        Me.Label82.Text = "GIORNI"
        '
        'TNTN29
        '
        Me.TNTN29.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN29.DataMember = "TN29"
        Me.TNTN29.DataSource = Nothing
        Me.TNTN29.DataSourceIndex = 0
        Me.TNTN29.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN29.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN29.Location = New System.Drawing.Point(88, 75)
        Me.TNTN29.MaxLength = 32767
        Me.TNTN29.Name = "TNTN29"
        Me.TNTN29.Size = New System.Drawing.Size(76, 23)
        Me.TNTN29.TabIndex = 112
        Me.TNTN29.Tag = Nothing
        Me.TNTN29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TNTN29.TooltipIntestazione = Nothing
        Me.TNTN29.TooltipTesto = Nothing
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label81.Location = New System.Drawing.Point(3, 55)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(30, 14)
        Me.Label81.TabIndex = 111
        Me.Label81.Text = "Fine"
        '
        'DTDT45
        '
        Me.DTDT45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT45.DataMember = "DT45"
        Me.DTDT45.DataSource = Nothing
        Me.DTDT45.DataSourceIndex = 0
        Me.DTDT45.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT45.Location = New System.Drawing.Point(88, 51)
        Me.DTDT45.MaxLength = 10
        Me.DTDT45.Name = "DTDT45"
        Me.DTDT45.Size = New System.Drawing.Size(76, 23)
        Me.DTDT45.TabIndex = 110
        Me.DTDT45.Tag = Nothing
        Me.DTDT45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTDT45.TooltipIntestazione = "DATA"
        Me.DTDT45.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label80.Location = New System.Drawing.Point(3, 31)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(36, 14)
        Me.Label80.TabIndex = 109
        Me.Label80.Text = "Inizio"
        '
        'DTDT44
        '
        Me.DTDT44.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT44.DataMember = "DT44"
        Me.DTDT44.DataSource = Nothing
        Me.DTDT44.DataSourceIndex = 0
        Me.DTDT44.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT44.Location = New System.Drawing.Point(88, 27)
        Me.DTDT44.MaxLength = 10
        Me.DTDT44.Name = "DTDT44"
        Me.DTDT44.Size = New System.Drawing.Size(76, 23)
        Me.DTDT44.TabIndex = 108
        Me.DTDT44.Tag = Nothing
        Me.DTDT44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTDT44.TooltipIntestazione = "DATA"
        Me.DTDT44.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label79.Location = New System.Drawing.Point(3, 7)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(51, 14)
        Me.Label79.TabIndex = 107
        Me.Label79.Text = "Numero"
        '
        'TNTN28
        '
        Me.TNTN28.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN28.DataMember = "TN28"
        Me.TNTN28.DataSource = Nothing
        Me.TNTN28.DataSourceIndex = 0
        Me.TNTN28.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN28.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN28.Location = New System.Drawing.Point(88, 3)
        Me.TNTN28.MaxLength = 32767
        Me.TNTN28.Name = "TNTN28"
        Me.TNTN28.Size = New System.Drawing.Size(76, 23)
        Me.TNTN28.TabIndex = 106
        Me.TNTN28.Tag = Nothing
        Me.TNTN28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TNTN28.TooltipIntestazione = Nothing
        Me.TNTN28.TooltipTesto = Nothing
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label78.Location = New System.Drawing.Point(744, 7)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(81, 14)
        Me.Label78.TabIndex = 261
        Me.Label78.Text = "Cod. Qualifica"
        '
        'TXTX04
        '
        Me.TXTX04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXTX04.DataMember = "TX04"
        Me.TXTX04.DataSource = Nothing
        Me.TXTX04.DataSourceIndex = 0
        Me.TXTX04.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXTX04.Location = New System.Drawing.Point(829, 3)
        Me.TXTX04.MaxLength = 32767
        Me.TXTX04.Name = "TXTX04"
        Me.TXTX04.Size = New System.Drawing.Size(76, 23)
        Me.TXTX04.TabIndex = 260
        Me.TXTX04.Tag = Nothing
        Me.TXTX04.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXTX04.TooltipIntestazione = Nothing
        Me.TXTX04.TooltipTesto = Nothing
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label77.Location = New System.Drawing.Point(391, 130)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(43, 14)
        Me.Label77.TabIndex = 259
        Me.Label77.Text = "GIORNI"
        '
        'TNTN01
        '
        Me.TNTN01.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN01.DataMember = "TN01"
        Me.TNTN01.DataSource = Nothing
        Me.TNTN01.DataSourceIndex = 0
        Me.TNTN01.Enabled = False
        Me.TNTN01.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN01.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN01.Location = New System.Drawing.Point(447, 126)
        Me.TNTN01.MaxLength = 32767
        Me.TNTN01.Name = "TNTN01"
        Me.TNTN01.Size = New System.Drawing.Size(51, 23)
        Me.TNTN01.TabIndex = 258
        Me.TNTN01.Tag = Nothing
        Me.TNTN01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TNTN01.TooltipIntestazione = Nothing
        Me.TNTN01.TooltipTesto = Nothing
        '
        'CBAnno
        '
        Me.CBAnno.DropDownStyle = C1.Win.Input.DropDownStyle.DropDownList
        Me.CBAnno.InitialSelection = C1.Win.Input.InitialSelection.Replace
        Me.CBAnno.Location = New System.Drawing.Point(209, 52)
        Me.CBAnno.Name = "CBAnno"
        Me.CBAnno.ReadOnly = True
        Me.CBAnno.Size = New System.Drawing.Size(67, 23)
        Me.CBAnno.TabIndex = 5
        Me.CBAnno.Value = ""
        '
        'CBMese
        '
        Me.CBMese.DataMember = "Mese"
        Me.CBMese.DataSource = Nothing
        Me.CBMese.DataSourceIndex = 0
        Me.CBMese.Descrizione = Nothing
        Me.CBMese.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBMese.ItemsDataSource = Nothing
        Me.CBMese.Location = New System.Drawing.Point(163, 52)
        Me.CBMese.Name = "CBMese"
        Me.CBMese.Size = New System.Drawing.Size(40, 23)
        Me.CBMese.TabIndex = 4
        Me.CBMese.Tooltip = Nothing
        Me.CBMese.TooltipIntestazione = Nothing
        Me.CBMese.Valore = Nothing
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label76.Location = New System.Drawing.Point(9, 56)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(142, 14)
        Me.Label76.TabIndex = 257
        Me.Label76.Text = "Mese/anno elaborazione"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label75.Location = New System.Drawing.Point(285, 56)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(57, 14)
        Me.Label75.TabIndex = 256
        Me.Label75.Text = "Cod.Fisc."
        '
        'CFCFis
        '
        Me.CFCFis.Avviso = FeniceUCCore.ucCF.EAvviso.Warning
        Me.CFCFis.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFCFis.DataMember = "CFis"
        Me.CFCFis.DataSource = Nothing
        Me.CFCFis.DataSourceIndex = 0
        Me.CFCFis.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CFCFis.Location = New System.Drawing.Point(367, 52)
        Me.CFCFis.MaxLength = 16
        Me.CFCFis.MinLength = 11
        Me.CFCFis.Name = "CFCFis"
        Me.CFCFis.Size = New System.Drawing.Size(131, 23)
        Me.CFCFis.TabIndex = 6
        Me.CFCFis.TabStop = False
        Me.CFCFis.Tag = Nothing
        Me.CFCFis.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFCFis.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFCFis.TooltipIntestazione = Nothing
        Me.CFCFis.TooltipTesto = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(653, 769)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(159, 19)
        Me.Label74.TabIndex = 251
        Me.Label74.Text = "DATA ULTIMA INTEGRAZ."
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label74.Visible = False
        '
        'DTDT17
        '
        Me.DTDT17.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT17.DataMember = "DT17"
        Me.DTDT17.DataSource = Nothing
        Me.DTDT17.DataSourceIndex = 0
        Me.DTDT17.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT17.Location = New System.Drawing.Point(653, 796)
        Me.DTDT17.MaxLength = 10
        Me.DTDT17.Name = "DTDT17"
        Me.DTDT17.Size = New System.Drawing.Size(76, 23)
        Me.DTDT17.TabIndex = 167
        Me.DTDT17.Tag = Nothing
        Me.DTDT17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTDT17.TooltipIntestazione = "DATA"
        Me.DTDT17.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        Me.DTDT17.Visible = False
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(885, 786)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(155, 19)
        Me.Label73.TabIndex = 249
        Me.Label73.Text = "INTEGRAZIONE NETTA"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label72.Location = New System.Drawing.Point(852, 768)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(188, 15)
        Me.Label72.TabIndex = 248
        Me.Label72.Text = "INDENNITA' NON LORDIZZATA"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label64.Location = New System.Drawing.Point(1146, 475)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(75, 31)
        Me.Label64.TabIndex = 247
        Me.Label64.Text = "ORE/GG CONTRATTO"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(217, 357)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(406, 19)
        Me.Label71.TabIndex = 246
        Me.Label71.Text = "NOTE"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXAnnotazioni
        '
        Me.TXAnnotazioni.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TXAnnotazioni.DataMember = "Annotazioni"
        Me.TXAnnotazioni.DataSource = Nothing
        Me.TXAnnotazioni.DataSourceIndex = 0
        Me.TXAnnotazioni.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXAnnotazioni.Location = New System.Drawing.Point(217, 378)
        Me.TXAnnotazioni.MaxLength = 32767
        Me.TXAnnotazioni.Name = "TXAnnotazioni"
        Me.TXAnnotazioni.Size = New System.Drawing.Size(406, 69)
        Me.TXAnnotazioni.TabIndex = 37
        Me.TXAnnotazioni.Tag = Nothing
        Me.TXAnnotazioni.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXAnnotazioni.TooltipIntestazione = Nothing
        Me.TXAnnotazioni.TooltipTesto = Nothing
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label70.Location = New System.Drawing.Point(928, 743)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(14, 14)
        Me.Label70.TabIndex = 244
        Me.Label70.Text = "X"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label69.Location = New System.Drawing.Point(729, 743)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(92, 14)
        Me.Label69.TabIndex = 243
        Me.Label69.Text = "LORDIZZAZIONE"
        '
        'NDND42
        '
        Me.NDND42.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND42.DataMember = "ND42"
        Me.NDND42.DataSource = Nothing
        Me.NDND42.DataSourceIndex = 0
        Me.NDND42.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND42.Location = New System.Drawing.Point(825, 737)
        Me.NDND42.MaxLength = 32767
        Me.NDND42.Name = "NDND42"
        Me.NDND42.NumDecimali = 2
        Me.NDND42.Size = New System.Drawing.Size(90, 23)
        Me.NDND42.TabIndex = 162
        Me.NDND42.Tag = Nothing
        Me.NDND42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND42.TooltipIntestazione = Nothing
        Me.NDND42.TooltipTesto = Nothing
        '
        'NDND43
        '
        Me.NDND43.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND43.DataMember = "ND43"
        Me.NDND43.DataSource = Nothing
        Me.NDND43.DataSourceIndex = 0
        Me.NDND43.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND43.Location = New System.Drawing.Point(950, 737)
        Me.NDND43.MaxLength = 32767
        Me.NDND43.Name = "NDND43"
        Me.NDND43.Size = New System.Drawing.Size(90, 23)
        Me.NDND43.TabIndex = 163
        Me.NDND43.Tag = Nothing
        Me.NDND43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND43.TooltipIntestazione = Nothing
        Me.NDND43.TooltipTesto = Nothing
        '
        'NDND46
        '
        Me.NDND46.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND46.DataMember = "ND46"
        Me.NDND46.DataSource = Nothing
        Me.NDND46.DataSourceIndex = 0
        Me.NDND46.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND46.Location = New System.Drawing.Point(1050, 784)
        Me.NDND46.MaxLength = 32767
        Me.NDND46.Name = "NDND46"
        Me.NDND46.NumDecimali = 2
        Me.NDND46.Size = New System.Drawing.Size(90, 23)
        Me.NDND46.TabIndex = 166
        Me.NDND46.Tag = Nothing
        Me.NDND46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND46.TooltipIntestazione = Nothing
        Me.NDND46.TooltipTesto = Nothing
        '
        'NDND45
        '
        Me.NDND45.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND45.DataMember = "ND45"
        Me.NDND45.DataSource = Nothing
        Me.NDND45.DataSourceIndex = 0
        Me.NDND45.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND45.Location = New System.Drawing.Point(1050, 760)
        Me.NDND45.MaxLength = 32767
        Me.NDND45.Name = "NDND45"
        Me.NDND45.NumDecimali = 2
        Me.NDND45.Size = New System.Drawing.Size(90, 23)
        Me.NDND45.TabIndex = 165
        Me.NDND45.Tag = Nothing
        Me.NDND45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND45.TooltipIntestazione = Nothing
        Me.NDND45.TooltipTesto = Nothing
        '
        'NDND44
        '
        Me.NDND44.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND44.DataMember = "ND44"
        Me.NDND44.DataSource = Nothing
        Me.NDND44.DataSourceIndex = 0
        Me.NDND44.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND44.Location = New System.Drawing.Point(1050, 737)
        Me.NDND44.MaxLength = 32767
        Me.NDND44.Name = "NDND44"
        Me.NDND44.NumDecimali = 2
        Me.NDND44.Size = New System.Drawing.Size(90, 23)
        Me.NDND44.TabIndex = 164
        Me.NDND44.Tag = Nothing
        Me.NDND44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND44.TooltipIntestazione = Nothing
        Me.NDND44.TooltipTesto = Nothing
        '
        'NDND41
        '
        Me.NDND41.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND41.DataMember = "ND41"
        Me.NDND41.DataSource = Nothing
        Me.NDND41.DataSourceIndex = 0
        Me.NDND41.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND41.Location = New System.Drawing.Point(1050, 714)
        Me.NDND41.MaxLength = 32767
        Me.NDND41.Name = "NDND41"
        Me.NDND41.NumDecimali = 2
        Me.NDND41.Size = New System.Drawing.Size(90, 23)
        Me.NDND41.TabIndex = 161
        Me.NDND41.Tag = Nothing
        Me.NDND41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND41.TooltipIntestazione = Nothing
        Me.NDND41.TooltipTesto = Nothing
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label68.Location = New System.Drawing.Point(916, 718)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(124, 14)
        Me.Label68.TabIndex = 236
        Me.Label68.Text = "INTEGRAZIONE LORDA"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'NDND51
        '
        Me.NDND51.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND51.DataMember = "ND51"
        Me.NDND51.DataSource = Nothing
        Me.NDND51.DataSourceIndex = 0
        Me.NDND51.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND51.Location = New System.Drawing.Point(870, 714)
        Me.NDND51.MaxLength = 32767
        Me.NDND51.Name = "NDND51"
        Me.NDND51.NumDecimali = 2
        Me.NDND51.Size = New System.Drawing.Size(45, 23)
        Me.NDND51.TabIndex = 160
        Me.NDND51.Tag = Nothing
        Me.NDND51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND51.TooltipIntestazione = Nothing
        Me.NDND51.TooltipTesto = Nothing
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label67.Location = New System.Drawing.Point(769, 717)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(92, 14)
        Me.Label67.TabIndex = 234
        Me.Label67.Text = "TOTALE ORE/GG"
        '
        'NDND60
        '
        Me.NDND60.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND60.DataMember = "ND60"
        Me.NDND60.DataSource = Nothing
        Me.NDND60.DataSourceIndex = 0
        Me.NDND60.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND60.Location = New System.Drawing.Point(1050, 691)
        Me.NDND60.MaxLength = 32767
        Me.NDND60.Name = "NDND60"
        Me.NDND60.NumDecimali = 2
        Me.NDND60.Size = New System.Drawing.Size(90, 23)
        Me.NDND60.TabIndex = 159
        Me.NDND60.Tag = Nothing
        Me.NDND60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND60.TooltipIntestazione = Nothing
        Me.NDND60.TooltipTesto = Nothing
        '
        'NDND59
        '
        Me.NDND59.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND59.DataMember = "ND59"
        Me.NDND59.DataSource = Nothing
        Me.NDND59.DataSourceIndex = 0
        Me.NDND59.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND59.Location = New System.Drawing.Point(951, 691)
        Me.NDND59.MaxLength = 32767
        Me.NDND59.Name = "NDND59"
        Me.NDND59.Size = New System.Drawing.Size(90, 23)
        Me.NDND59.TabIndex = 158
        Me.NDND59.Tag = Nothing
        Me.NDND59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND59.TooltipIntestazione = Nothing
        Me.NDND59.TooltipTesto = Nothing
        '
        'NDND54
        '
        Me.NDND54.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND54.DataMember = "ND54"
        Me.NDND54.DataSource = Nothing
        Me.NDND54.DataSourceIndex = 0
        Me.NDND54.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND54.Location = New System.Drawing.Point(870, 691)
        Me.NDND54.MaxLength = 32767
        Me.NDND54.Name = "NDND54"
        Me.NDND54.NumDecimali = 2
        Me.NDND54.Size = New System.Drawing.Size(45, 23)
        Me.NDND54.TabIndex = 157
        Me.NDND54.Tag = Nothing
        Me.NDND54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND54.TooltipIntestazione = Nothing
        Me.NDND54.TooltipTesto = Nothing
        '
        'TNTN39
        '
        Me.TNTN39.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN39.DataMember = "TN39"
        Me.TNTN39.DataSource = Nothing
        Me.TNTN39.DataSourceIndex = 0
        Me.TNTN39.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN39.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN39.Location = New System.Drawing.Point(818, 691)
        Me.TNTN39.MaxLength = 32767
        Me.TNTN39.Name = "TNTN39"
        Me.TNTN39.Size = New System.Drawing.Size(45, 23)
        Me.TNTN39.TabIndex = 156
        Me.TNTN39.Tag = Nothing
        Me.TNTN39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TNTN39.TooltipIntestazione = Nothing
        Me.TNTN39.TooltipTesto = Nothing
        '
        'DTDT59
        '
        Me.DTDT59.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT59.DataMember = "DT59"
        Me.DTDT59.DataSource = Nothing
        Me.DTDT59.DataSourceIndex = 0
        Me.DTDT59.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT59.Location = New System.Drawing.Point(736, 691)
        Me.DTDT59.MaxLength = 10
        Me.DTDT59.Name = "DTDT59"
        Me.DTDT59.Size = New System.Drawing.Size(76, 23)
        Me.DTDT59.TabIndex = 155
        Me.DTDT59.Tag = Nothing
        Me.DTDT59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTDT59.TooltipIntestazione = "DATA"
        Me.DTDT59.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT58
        '
        Me.DTDT58.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT58.DataMember = "DT58"
        Me.DTDT58.DataSource = Nothing
        Me.DTDT58.DataSourceIndex = 0
        Me.DTDT58.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT58.Location = New System.Drawing.Point(653, 691)
        Me.DTDT58.MaxLength = 10
        Me.DTDT58.Name = "DTDT58"
        Me.DTDT58.Size = New System.Drawing.Size(76, 23)
        Me.DTDT58.TabIndex = 154
        Me.DTDT58.Tag = Nothing
        Me.DTDT58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTDT58.TooltipIntestazione = "DATA"
        Me.DTDT58.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'NDND58
        '
        Me.NDND58.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND58.DataMember = "ND58"
        Me.NDND58.DataSource = Nothing
        Me.NDND58.DataSourceIndex = 0
        Me.NDND58.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND58.Location = New System.Drawing.Point(1050, 668)
        Me.NDND58.MaxLength = 32767
        Me.NDND58.Name = "NDND58"
        Me.NDND58.NumDecimali = 2
        Me.NDND58.Size = New System.Drawing.Size(90, 23)
        Me.NDND58.TabIndex = 153
        Me.NDND58.Tag = Nothing
        Me.NDND58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND58.TooltipIntestazione = Nothing
        Me.NDND58.TooltipTesto = Nothing
        '
        'NDND57
        '
        Me.NDND57.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND57.DataMember = "ND57"
        Me.NDND57.DataSource = Nothing
        Me.NDND57.DataSourceIndex = 0
        Me.NDND57.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND57.Location = New System.Drawing.Point(951, 668)
        Me.NDND57.MaxLength = 32767
        Me.NDND57.Name = "NDND57"
        Me.NDND57.Size = New System.Drawing.Size(90, 23)
        Me.NDND57.TabIndex = 152
        Me.NDND57.Tag = Nothing
        Me.NDND57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND57.TooltipIntestazione = Nothing
        Me.NDND57.TooltipTesto = Nothing
        '
        'NDND53
        '
        Me.NDND53.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND53.DataMember = "ND53"
        Me.NDND53.DataSource = Nothing
        Me.NDND53.DataSourceIndex = 0
        Me.NDND53.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND53.Location = New System.Drawing.Point(870, 668)
        Me.NDND53.MaxLength = 32767
        Me.NDND53.Name = "NDND53"
        Me.NDND53.NumDecimali = 2
        Me.NDND53.Size = New System.Drawing.Size(45, 23)
        Me.NDND53.TabIndex = 151
        Me.NDND53.Tag = Nothing
        Me.NDND53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND53.TooltipIntestazione = Nothing
        Me.NDND53.TooltipTesto = Nothing
        '
        'TNTN38
        '
        Me.TNTN38.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN38.DataMember = "TN38"
        Me.TNTN38.DataSource = Nothing
        Me.TNTN38.DataSourceIndex = 0
        Me.TNTN38.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN38.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN38.Location = New System.Drawing.Point(818, 668)
        Me.TNTN38.MaxLength = 32767
        Me.TNTN38.Name = "TNTN38"
        Me.TNTN38.Size = New System.Drawing.Size(45, 23)
        Me.TNTN38.TabIndex = 150
        Me.TNTN38.Tag = Nothing
        Me.TNTN38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TNTN38.TooltipIntestazione = Nothing
        Me.TNTN38.TooltipTesto = Nothing
        '
        'DTDT57
        '
        Me.DTDT57.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT57.DataMember = "DT57"
        Me.DTDT57.DataSource = Nothing
        Me.DTDT57.DataSourceIndex = 0
        Me.DTDT57.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT57.Location = New System.Drawing.Point(736, 668)
        Me.DTDT57.MaxLength = 10
        Me.DTDT57.Name = "DTDT57"
        Me.DTDT57.Size = New System.Drawing.Size(76, 23)
        Me.DTDT57.TabIndex = 149
        Me.DTDT57.Tag = Nothing
        Me.DTDT57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTDT57.TooltipIntestazione = "DATA"
        Me.DTDT57.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT56
        '
        Me.DTDT56.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT56.DataMember = "DT56"
        Me.DTDT56.DataSource = Nothing
        Me.DTDT56.DataSourceIndex = 0
        Me.DTDT56.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT56.Location = New System.Drawing.Point(653, 668)
        Me.DTDT56.MaxLength = 10
        Me.DTDT56.Name = "DTDT56"
        Me.DTDT56.Size = New System.Drawing.Size(76, 23)
        Me.DTDT56.TabIndex = 148
        Me.DTDT56.Tag = Nothing
        Me.DTDT56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTDT56.TooltipIntestazione = "DATA"
        Me.DTDT56.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'NDND56
        '
        Me.NDND56.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND56.DataMember = "ND56"
        Me.NDND56.DataSource = Nothing
        Me.NDND56.DataSourceIndex = 0
        Me.NDND56.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND56.Location = New System.Drawing.Point(1050, 645)
        Me.NDND56.MaxLength = 32767
        Me.NDND56.Name = "NDND56"
        Me.NDND56.NumDecimali = 2
        Me.NDND56.Size = New System.Drawing.Size(90, 23)
        Me.NDND56.TabIndex = 147
        Me.NDND56.Tag = Nothing
        Me.NDND56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDND56.TooltipIntestazione = Nothing
        Me.NDND56.TooltipTesto = Nothing
        '
        'NDND55
        '
        Me.NDND55.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND55.DataMember = "ND55"
        Me.NDND55.DataSource = Nothing
        Me.NDND55.DataSourceIndex = 0
        Me.NDND55.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND55.Location = New System.Drawing.Point(951, 645)
        Me.NDND55.MaxLength = 32767
    End Sub

End Class
