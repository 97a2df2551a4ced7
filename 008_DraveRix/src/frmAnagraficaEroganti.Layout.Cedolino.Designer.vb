Partial Class frmAnagraficaEroganti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.TabPage9.Controls.Add(Me.NICDP4)
        Me.TabPage9.Controls.Add(Me.NICDP18)
        Me.TabPage9.Controls.Add(Me.NICDP14)
        Me.TabPage9.Controls.Add(Me.NICDP13)
        Me.TabPage9.Controls.Add(Me.NICDP12)
        Me.TabPage9.Controls.Add(Me.NICDP11)
        Me.TabPage9.Controls.Add(Me.NICDP10)
        Me.TabPage9.Controls.Add(Me.NICDP9)
        Me.TabPage9.Controls.Add(Me.NICDP1)
        Me.TabPage9.Controls.Add(Me.NICDP3)
        Me.TabPage9.Controls.Add(Me.NICDP2)
        Me.TabPage9.Controls.Add(Me.PanelLogo)
        Me.TabPage9.Controls.Add(Me.LineaControl29)
        Me.TabPage9.Controls.Add(Me.CHo14)
        Me.TabPage9.Controls.Add(Me.CHDichiarazioneInCalce)
        Me.TabPage9.Controls.Add(Me.CHo12)
        Me.TabPage9.Controls.Add(Me.CHo15)
        Me.TabPage9.Controls.Add(Me.CHRieu)
        Me.TabPage9.Controls.Add(Me.TXs39)
        Me.TabPage9.Controls.Add(Me.Label9)
        Me.TabPage9.Controls.Add(Me.CHo6)
        Me.TabPage9.Controls.Add(Me.Label213)
        Me.TabPage9.Controls.Add(Me.Label210)
        Me.TabPage9.Controls.Add(Me.TNs46)
        Me.TabPage9.Controls.Add(Me.Label211)
        Me.TabPage9.Controls.Add(Me.DTs45)
        Me.TabPage9.Controls.Add(Me.TXs44)
        Me.TabPage9.Controls.Add(Me.Label212)
        Me.TabPage9.Controls.Add(Me.Label209)
        Me.TabPage9.Controls.Add(Me.Label205)
        Me.TabPage9.Controls.Add(Me.TNs43)
        Me.TabPage9.Controls.Add(Me.Label206)
        Me.TabPage9.Controls.Add(Me.DTs42)
        Me.TabPage9.Controls.Add(Me.TXs41)
        Me.TabPage9.Controls.Add(Me.Label207)
        Me.TabPage9.Controls.Add(Me.Label208)
        Me.TabPage9.Controls.Add(Me.Label204)
        Me.TabPage9.Controls.Add(Me.TNs35)
        Me.TabPage9.Controls.Add(Me.Label203)
        Me.TabPage9.Controls.Add(Me.DTs34)
        Me.TabPage9.Controls.Add(Me.TXs33)
        Me.TabPage9.Controls.Add(Me.Label202)
        Me.TabPage9.Controls.Add(Me.Label201)
        Me.TabPage9.Controls.Add(Me.CHEscludiFilePerc)
        Me.TabPage9.Controls.Add(Me.CHAbilitaArchWEB)
        Me.TabPage9.Controls.Add(Me.LineaControl28)
        Me.TabPage9.Controls.Add(Me.LineaControl27)
        Me.TabPage9.Controls.Add(Me.Label200)
        Me.TabPage9.Controls.Add(Me.Label199)
        Me.TabPage9.Controls.Add(Me.Label198)
        Me.TabPage9.Controls.Add(Me.LineaControl26)
        Me.TabPage9.Controls.Add(Me.CHo2)
        Me.TabPage9.Controls.Add(Me.Label197)
        Me.TabPage9.Controls.Add(Me.TNs30)
        Me.TabPage9.Controls.Add(Me.Label196)
        Me.TabPage9.Controls.Add(Me.TNs29)
        Me.TabPage9.Controls.Add(Me.Label195)
        Me.TabPage9.Controls.Add(Me.TNs28)
        Me.TabPage9.Controls.Add(Me.TXCDP17)
        Me.TabPage9.Controls.Add(Me.Label194)
        Me.TabPage9.Controls.Add(Me.TXCDP16)
        Me.TabPage9.Controls.Add(Me.Label193)
        Me.TabPage9.Controls.Add(Me.Label192)
        Me.TabPage9.Controls.Add(Me.TXCDP15)
        Me.TabPage9.Controls.Add(Me.Label191)
        Me.TabPage9.Controls.Add(Me.Label190)
        Me.TabPage9.Controls.Add(Me.Label189)
        Me.TabPage9.Controls.Add(Me.Label188)
        Me.TabPage9.Controls.Add(Me.Label187)
        Me.TabPage9.Controls.Add(Me.Label186)
        Me.TabPage9.Controls.Add(Me.Label185)
        Me.TabPage9.Controls.Add(Me.Label184)
        Me.TabPage9.Controls.Add(Me.Label183)
        Me.TabPage9.Controls.Add(Me.Label182)
        Me.TabPage9.Controls.Add(Me.Label181)
        Me.TabPage9.Controls.Add(Me.Label180)
        Me.TabPage9.Controls.Add(Me.Label179)
        Me.TabPage9.Controls.Add(Me.Label178)
        Me.TabPage9.Controls.Add(Me.Label177)
        Me.TabPage9.Controls.Add(Me.Label176)
        Me.TabPage9.Controls.Add(Me.Label175)
        Me.TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1089, 639)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Cedolino"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'NIn15
        '
        Me.NIn15.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NIn15.DataMember = "n15"
        Me.NIn15.DataSource = Nothing
        Me.NIn15.DataSourceIndex = 0
        Me.NIn15.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NIn15.Location = New System.Drawing.Point(759, 367)
        Me.NIn15.MaxLength = 32767
        Me.NIn15.Name = "NIn15"
        Me.NIn15.Size = New System.Drawing.Size(85, 23)
        Me.NIn15.TabIndex = 267
        Me.NIn15.Tag = Nothing
        Me.NIn15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NIn15.TooltipIntestazione = Nothing
        Me.NIn15.TooltipTesto = Nothing
        '
        'NICDP8
        '
        Me.NICDP8.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP8.DataMember = "CDP8"
        Me.NICDP8.DataSource = Nothing
        Me.NICDP8.DataSourceIndex = 0
        Me.NICDP8.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP8.Location = New System.Drawing.Point(189, 131)
        Me.NICDP8.MaxLength = 32767
        Me.NICDP8.Name = "NICDP8"
        Me.NICDP8.Size = New System.Drawing.Size(51, 23)
        Me.NICDP8.TabIndex = 266
        Me.NICDP8.Tag = Nothing
        Me.NICDP8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP8.TooltipTesto = Nothing
        '
        'NICDP7
        '
        Me.NICDP7.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP7.DataMember = "CDP7"
        Me.NICDP7.DataSource = Nothing
        Me.NICDP7.DataSourceIndex = 0
        Me.NICDP7.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP7.Location = New System.Drawing.Point(189, 102)
        Me.NICDP7.MaxLength = 32767
        Me.NICDP7.Name = "NICDP7"
        Me.NICDP7.Size = New System.Drawing.Size(51, 23)
        Me.NICDP7.TabIndex = 265
        Me.NICDP7.Tag = Nothing
        Me.NICDP7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP7.TooltipTesto = Nothing
        '
        'NICDP6
        '
        Me.NICDP6.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP6.DataMember = "CDP6"
        Me.NICDP6.DataSource = Nothing
        Me.NICDP6.DataSourceIndex = 0
        Me.NICDP6.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP6.Location = New System.Drawing.Point(189, 73)
        Me.NICDP6.MaxLength = 32767
        Me.NICDP6.Name = "NICDP6"
        Me.NICDP6.Size = New System.Drawing.Size(51, 23)
        Me.NICDP6.TabIndex = 264
        Me.NICDP6.Tag = Nothing
        Me.NICDP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP6.TooltipTesto = Nothing
        '
        'NICDP5
        '
        Me.NICDP5.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP5.DataMember = "CDP5"
        Me.NICDP5.DataSource = Nothing
        Me.NICDP5.DataSourceIndex = 0
        Me.NICDP5.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP5.Location = New System.Drawing.Point(189, 44)
        Me.NICDP5.MaxLength = 32767
        Me.NICDP5.Name = "NICDP5"
        Me.NICDP5.Size = New System.Drawing.Size(51, 23)
        Me.NICDP5.TabIndex = 263
        Me.NICDP5.Tag = Nothing
        Me.NICDP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP5.TooltipTesto = Nothing
        '
        'NICDP4
        '
        Me.NICDP4.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP4.DataMember = "CDP4"
        Me.NICDP4.DataSource = Nothing
        Me.NICDP4.DataSourceIndex = 0
        Me.NICDP4.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP4.Location = New System.Drawing.Point(73, 131)
        Me.NICDP4.MaxLength = 32767
        Me.NICDP4.Name = "NICDP4"
        Me.NICDP4.Size = New System.Drawing.Size(51, 23)
        Me.NICDP4.TabIndex = 262
        Me.NICDP4.Tag = Nothing
        Me.NICDP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP4.TooltipIntestazione = Nothing
        Me.NICDP4.TooltipTesto = Nothing
        '
        'NICDP18
        '
        Me.NICDP18.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP18.DataMember = "CDP18"
        Me.NICDP18.DataSource = Nothing
        Me.NICDP18.DataSourceIndex = 0
        Me.NICDP18.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP18.Location = New System.Drawing.Point(434, 102)
        Me.NICDP18.MaxLength = 32767
        Me.NICDP18.Name = "NICDP18"
        Me.NICDP18.Size = New System.Drawing.Size(51, 23)
        Me.NICDP18.TabIndex = 261
        Me.NICDP18.Tag = Nothing
        Me.NICDP18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP18.TooltipTesto = Nothing
        '
        'NICDP14
        '
        Me.NICDP14.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP14.DataMember = "CDP14"
        Me.NICDP14.DataSource = Nothing
        Me.NICDP14.DataSourceIndex = 0
        Me.NICDP14.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP14.Location = New System.Drawing.Point(434, 73)
        Me.NICDP14.MaxLength = 32767
        Me.NICDP14.Name = "NICDP14"
        Me.NICDP14.Size = New System.Drawing.Size(51, 23)
        Me.NICDP14.TabIndex = 260
        Me.NICDP14.Tag = Nothing
        Me.NICDP14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP14.TooltipTesto = Nothing
        '
        'NICDP13
        '
        Me.NICDP13.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP13.DataMember = "CDP13"
        Me.NICDP13.DataSource = Nothing
        Me.NICDP13.DataSourceIndex = 0
        Me.NICDP13.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP13.Location = New System.Drawing.Point(434, 44)
        Me.NICDP13.MaxLength = 32767
        Me.NICDP13.Name = "NICDP13"
        Me.NICDP13.Size = New System.Drawing.Size(51, 23)
        Me.NICDP13.TabIndex = 259
        Me.NICDP13.Tag = Nothing
        Me.NICDP13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP13.TooltipTesto = Nothing
        '
        'NICDP12
        '
        Me.NICDP12.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP12.DataMember = "CDP12"
        Me.NICDP12.DataSource = Nothing
        Me.NICDP12.DataSourceIndex = 0
        Me.NICDP12.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP12.Location = New System.Drawing.Point(310, 131)
        Me.NICDP12.MaxLength = 32767
        Me.NICDP12.Name = "NICDP12"
        Me.NICDP12.Size = New System.Drawing.Size(51, 23)
        Me.NICDP12.TabIndex = 258
        Me.NICDP12.Tag = Nothing
        Me.NICDP12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP12.TooltipTesto = Nothing
        '
        'NICDP11
        '
        Me.NICDP11.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP11.DataMember = "CDP11"
        Me.NICDP11.DataSource = Nothing
        Me.NICDP11.DataSourceIndex = 0
        Me.NICDP11.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP11.Location = New System.Drawing.Point(310, 102)
        Me.NICDP11.MaxLength = 32767
        Me.NICDP11.Name = "NICDP11"
        Me.NICDP11.Size = New System.Drawing.Size(51, 23)
        Me.NICDP11.TabIndex = 257
        Me.NICDP11.Tag = Nothing
        Me.NICDP11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP11.TooltipTesto = Nothing
        '
        'NICDP10
        '
        Me.NICDP10.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP10.DataMember = "CDP10"
        Me.NICDP10.DataSource = Nothing
        Me.NICDP10.DataSourceIndex = 0
        Me.NICDP10.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP10.Location = New System.Drawing.Point(310, 73)
        Me.NICDP10.MaxLength = 32767
        Me.NICDP10.Name = "NICDP10"
        Me.NICDP10.Size = New System.Drawing.Size(51, 23)
        Me.NICDP10.TabIndex = 256
        Me.NICDP10.Tag = Nothing
        Me.NICDP10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP10.TooltipTesto = Nothing
        '
        'NICDP9
        '
        Me.NICDP9.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP9.DataMember = "CDP9"
        Me.NICDP9.DataSource = Nothing
        Me.NICDP9.DataSourceIndex = 0
        Me.NICDP9.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP9.Location = New System.Drawing.Point(310, 44)
        Me.NICDP9.MaxLength = 32767
        Me.NICDP9.Name = "NICDP9"
        Me.NICDP9.Size = New System.Drawing.Size(51, 23)
        Me.NICDP9.TabIndex = 255
        Me.NICDP9.Tag = Nothing
        Me.NICDP9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP9.TooltipTesto = Nothing
        '
        'NICDP1
        '
        Me.NICDP1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP1.DataMember = "CDP1"
        Me.NICDP1.DataSource = Nothing
        Me.NICDP1.DataSourceIndex = 0
        Me.NICDP1.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP1.Location = New System.Drawing.Point(73, 44)
        Me.NICDP1.MaxLength = 32767
        Me.NICDP1.Name = "NICDP1"
        Me.NICDP1.Size = New System.Drawing.Size(51, 23)
        Me.NICDP1.TabIndex = 254
        Me.NICDP1.Tag = Nothing
        Me.NICDP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP1.TooltipTesto = Nothing
        '
        'NICDP3
        '
        Me.NICDP3.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP3.DataMember = "CDP3"
        Me.NICDP3.DataSource = Nothing
        Me.NICDP3.DataSourceIndex = 0
        Me.NICDP3.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP3.Location = New System.Drawing.Point(73, 102)
        Me.NICDP3.MaxLength = 32767
        Me.NICDP3.Name = "NICDP3"
        Me.NICDP3.Size = New System.Drawing.Size(51, 23)
        Me.NICDP3.TabIndex = 248
        Me.NICDP3.Tag = Nothing
        Me.NICDP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP3.TooltipTesto = Nothing
        '
        'NICDP2
        '
        Me.NICDP2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NICDP2.DataMember = "CDP2"
        Me.NICDP2.DataSource = Nothing
        Me.NICDP2.DataSourceIndex = 0
        Me.NICDP2.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NICDP2.Location = New System.Drawing.Point(73, 73)
        Me.NICDP2.MaxLength = 32767
        Me.NICDP2.Name = "NICDP2"
        Me.NICDP2.Size = New System.Drawing.Size(51, 23)
        Me.NICDP2.TabIndex = 247
        Me.NICDP2.Tag = Nothing
        Me.NICDP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NICDP2.TooltipIntestazione = Nothing
        Me.NICDP2.TooltipTesto = Nothing
        '
        'PanelLogo
        '
        Me.PanelLogo.Controls.Add(Me.Label88)
        Me.PanelLogo.Controls.Add(Me.btnLogoElimina)
        Me.PanelLogo.Controls.Add(Me.PictureBox1)
        Me.PanelLogo.Controls.Add(Me.btnLogoCarica)
        Me.PanelLogo.Location = New System.Drawing.Point(12, 499)
        Me.PanelLogo.Name = "PanelLogo"
        Me.PanelLogo.Size = New System.Drawing.Size(459, 104)
        Me.PanelLogo.TabIndex = 245
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(4, 11)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(126, 15)
        Me.Label88.TabIndex = 241
        Me.Label88.Text = "Logo cedolino azienda"
        '
        'btnLogoElimina
        '
        Me.btnLogoElimina.Location = New System.Drawing.Point(4, 70)
        Me.btnLogoElimina.Name = "btnLogoElimina"
        Me.btnLogoElimina.Size = New System.Drawing.Size(118, 28)
        Me.btnLogoElimina.TabIndex = 244
        Me.btnLogoElimina.Text = "Elimina immagine"
        Me.btnLogoElimina.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(139, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(313, 87)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 242
        Me.PictureBox1.TabStop = False
        '
        'btnLogoCarica
        '
        Me.btnLogoCarica.Location = New System.Drawing.Point(4, 36)
        Me.btnLogoCarica.Name = "btnLogoCarica"
        Me.btnLogoCarica.Size = New System.Drawing.Size(118, 28)
        Me.btnLogoCarica.TabIndex = 243
        Me.btnLogoCarica.Text = "Carica immagine"
        Me.btnLogoCarica.UseVisualStyleBackColor = True
        '
        'LineaControl29
        '
        Me.LineaControl29.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl29.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl29.Location = New System.Drawing.Point(12, 495)
        Me.LineaControl29.Name = "LineaControl29"
        Me.LineaControl29.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl29.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl29.SpessoreLinea = 1
        Me.LineaControl29.TabIndex = 240
        Me.LineaControl29.Text = "LineaControl29"
        '
        'CHo14
        '
        Me.CHo14.CheckBoxText = "Nascondi centro di costo in stampa LUL"
        Me.CHo14.Checked = False
        Me.CHo14.DataMember = "o14"
        Me.CHo14.DataSourceIndex = 0
        Me.CHo14.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHo14.Location = New System.Drawing.Point(470, 411)
        Me.CHo14.Name = "CHo14"
        Me.CHo14.Size = New System.Drawing.Size(178, 20)
        Me.CHo14.TabIndex = 239
        Me.CHo14.Tooltip = Nothing
        '
        'CHDichiarazioneInCalce
        '
        Me.CHDichiarazioneInCalce.CheckBoxText = "Nascondi dichiarazione in calce in stampa LUL"
        Me.CHDichiarazioneInCalce.Checked = False
        Me.CHDichiarazioneInCalce.DataMember = "DichiarazioneInCalce"
        Me.CHDichiarazioneInCalce.DataSourceIndex = 1
        Me.CHDichiarazioneInCalce.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHDichiarazioneInCalce.Location = New System.Drawing.Point(231, 452)
        Me.CHDichiarazioneInCalce.Name = "CHDichiarazioneInCalce"
        Me.CHDichiarazioneInCalce.Size = New System.Drawing.Size(291, 20)
        Me.CHDichiarazioneInCalce.TabIndex = 238
        Me.CHDichiarazioneInCalce.Tooltip = Nothing
        '
        'CHo12
        '
        Me.CHo12.CheckBoxText = "Nascondi campo matricola in stampa LUL"
        Me.CHo12.Checked = False
        Me.CHo12.DataMember = "o12"
        Me.CHo12.DataSourceIndex = 0
        Me.CHo12.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHo12.Location = New System.Drawing.Point(231, 411)
        Me.CHo12.Name = "CHo12"
        Me.CHo12.Size = New System.Drawing.Size(233, 20)
        Me.CHo12.TabIndex = 237
        Me.CHo12.Tooltip = Nothing
        '
        'CHo15
        '
        Me.CHo15.CheckBoxText = "Nascondi modalità di pagamento"
        Me.CHo15.Checked = False
        Me.CHo15.DataMember = "o15"
        Me.CHo15.DataSourceIndex = 0
        Me.CHo15.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHo15.Location = New System.Drawing.Point(12, 452)
        Me.CHo15.Name = "CHo15"
        Me.CHo15.Size = New System.Drawing.Size(216, 20)
        Me.CHo15.TabIndex = 236
        Me.CHo15.Tooltip = Nothing
        '
        'CHRieu
        '
        Me.CHRieu.CheckBoxText = "Escludi da stampa ufficiale"
        Me.CHRieu.Checked = False
        Me.CHRieu.DataMember = "Rieu"
        Me.CHRieu.DataSourceIndex = 0
        Me.CHRieu.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHRieu.Location = New System.Drawing.Point(12, 411)
        Me.CHRieu.Name = "CHRieu"
        Me.CHRieu.Size = New System.Drawing.Size(178, 20)
        Me.CHRieu.TabIndex = 235
        Me.CHRieu.Tooltip = Nothing
        '
        'TXs39
        '
        Me.TXs39.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs39.DataMember = "s39"
        Me.TXs39.DataSource = Nothing
        Me.TXs39.DataSourceIndex = 0
        Me.TXs39.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs39.Location = New System.Drawing.Point(759, 416)
        Me.TXs39.MaxLength = 40
        Me.TXs39.Name = "TXs39"
        Me.TXs39.Size = New System.Drawing.Size(85, 23)
        Me.TXs39.TabIndex = 233
        Me.TXs39.Tag = Nothing
        Me.TXs39.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs39.TooltipTesto = Nothing
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(647, 416)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 15)
        Me.Label9.TabIndex = 234
        Me.Label9.Text = "Modello cedolino"
        '
        'CHo6
        '
        Me.CHo6.CheckBoxText = "Escludi da numerazione unica"
        Me.CHo6.Checked = False
        Me.CHo6.DataMember = "o6"
        Me.CHo6.DataSourceIndex = 0
        Me.CHo6.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHo6.Location = New System.Drawing.Point(12, 370)
        Me.CHo6.Name = "CHo6"
        Me.CHo6.Size = New System.Drawing.Size(118, 20)
        Me.CHo6.TabIndex = 232
        Me.CHo6.Tooltip = Nothing
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(647, 371)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(106, 15)
        Me.Label213.TabIndex = 231
        Me.Label213.Text = "Ultimo n. utilizzato"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(470, 371)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(71, 15)
        Me.Label210.TabIndex = 229
        Me.Label210.Text = "Codice sede"
        '
        'TNs46
        '
        Me.TNs46.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNs46.DataMember = "s46"
        Me.TNs46.DataSource = Nothing
        Me.TNs46.DataSourceIndex = 0
        Me.TNs46.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs46.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs46.Location = New System.Drawing.Point(547, 367)
        Me.TNs46.MaxLength = 32767
        Me.TNs46.Name = "TNs46"
        Me.TNs46.Size = New System.Drawing.Size(85, 23)
        Me.TNs46.TabIndex = 228
        Me.TNs46.Tag = Nothing
        Me.TNs46.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNs46.TooltipIntestazione = Nothing
        Me.TNs46.TooltipTesto = Nothing
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(289, 371)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(31, 15)
        Me.Label211.TabIndex = 227
        Me.Label211.Text = "Data"
        '
        'DTs45
        '
        Me.DTs45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTs45.DataMember = "s45"
        Me.DTs45.DataSource = Nothing
        Me.DTs45.DataSourceIndex = 0
        Me.DTs45.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTs45.Location = New System.Drawing.Point(330, 367)
        Me.DTs45.MaxLength = 10
        Me.DTs45.Name = "DTs45"
        Me.DTs45.Size = New System.Drawing.Size(130, 23)
        Me.DTs45.TabIndex = 226
        Me.DTs45.Tag = Nothing
        Me.DTs45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTs45.TooltipIntestazione = "DATA"
        Me.DTs45.TooltipTesto = Nothing
        '
        'TXs44
        '
        Me.TXs44.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs44.DataMember = "s44"
        Me.TXs44.DataSource = Nothing
        Me.TXs44.DataSourceIndex = 0
        Me.TXs44.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs44.Location = New System.Drawing.Point(193, 367)
        Me.TXs44.MaxLength = 40
        Me.TXs44.Name = "TXs44"
        Me.TXs44.Size = New System.Drawing.Size(87, 23)
        Me.TXs44.TabIndex = 224
        Me.TXs44.Tag = Nothing
        Me.TXs44.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs44.TooltipIntestazione = Nothing
        Me.TXs44.TooltipTesto = Nothing
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(136, 371)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(51, 15)
        Me.Label212.TabIndex = 225
        Me.Label212.Text = "Numero"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.ForeColor = System.Drawing.Color.Blue
        Me.Label209.Location = New System.Drawing.Point(27, 339)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(201, 15)
        Me.Label209.TabIndex = 223
        Me.Label209.Text = "Autorizzazione numerazione unica"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(470, 307)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(71, 15)
        Me.Label205.TabIndex = 222
        Me.Label205.Text = "Codice sede"
        '
        'TNs43
        '
        Me.TNs43.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNs43.DataMember = "s43"
        Me.TNs43.DataSource = Nothing
        Me.TNs43.DataSourceIndex = 0
        Me.TNs43.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs43.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs43.Location = New System.Drawing.Point(547, 303)
        Me.TNs43.MaxLength = 32767
        Me.TNs43.Name = "TNs43"
        Me.TNs43.Size = New System.Drawing.Size(85, 23)
        Me.TNs43.TabIndex = 221
        Me.TNs43.Tag = Nothing
        Me.TNs43.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNs43.TooltipIntestazione = Nothing
        Me.TNs43.TooltipTesto = Nothing
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(289, 307)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(31, 15)
        Me.Label206.TabIndex = 220
        Me.Label206.Text = "Data"
        '
        'DTs42
        '
        Me.DTs42.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTs42.DataMember = "s42"
        Me.DTs42.DataSource = Nothing
        Me.DTs42.DataSourceIndex = 0
        Me.DTs42.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTs42.Location = New System.Drawing.Point(330, 303)
        Me.DTs42.MaxLength = 10
        Me.DTs42.Name = "DTs42"
        Me.DTs42.Size = New System.Drawing.Size(130, 23)
        Me.DTs42.TabIndex = 219
        Me.DTs42.Tag = Nothing
        Me.DTs42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTs42.TooltipIntestazione = "DATA"
        Me.DTs42.TooltipTesto = Nothing
        '
        'TXs41
        '
        Me.TXs41.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs41.DataMember = "s41"
        Me.TXs41.DataSource = Nothing
        Me.TXs41.DataSourceIndex = 0
        Me.TXs41.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs41.Location = New System.Drawing.Point(193, 303)
        Me.TXs41.MaxLength = 40
        Me.TXs41.Name = "TXs41"
        Me.TXs41.Size = New System.Drawing.Size(87, 23)
        Me.TXs41.TabIndex = 217
        Me.TXs41.Tag = Nothing
        Me.TXs41.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs41.TooltipIntestazione = Nothing
        Me.TXs41.TooltipTesto = Nothing
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(136, 307)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(51, 15)
        Me.Label207.TabIndex = 218
        Me.Label207.Text = "Numero"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.ForeColor = System.Drawing.Color.Blue
        Me.Label208.Location = New System.Drawing.Point(27, 307)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(87, 15)
        Me.Label208.TabIndex = 216
        Me.Label208.Text = "Sez. presenze"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(470, 278)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(71, 15)
        Me.Label204.TabIndex = 215
        Me.Label204.Text = "Codice sede"
        '
        'TNs35
        '
        Me.TNs35.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNs35.DataMember = "s35"
        Me.TNs35.DataSource = Nothing
        Me.TNs35.DataSourceIndex = 0
        Me.TNs35.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs35.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs35.Location = New System.Drawing.Point(547, 274)
        Me.TNs35.MaxLength = 32767
        Me.TNs35.Name = "TNs35"
        Me.TNs35.Size = New System.Drawing.Size(85, 23)
        Me.TNs35.TabIndex = 214
        Me.TNs35.Tag = Nothing
        Me.TNs35.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNs35.TooltipIntestazione = Nothing
        Me.TNs35.TooltipTesto = Nothing
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(289, 278)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(31, 15)
        Me.Label203.TabIndex = 213
        Me.Label203.Text = "Data"
        '
        'DTs34
        '
        Me.DTs34.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTs34.DataMember = "s34"
        Me.DTs34.DataSource = Nothing
        Me.DTs34.DataSourceIndex = 0
        Me.DTs34.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTs34.Location = New System.Drawing.Point(330, 274)
        Me.DTs34.MaxLength = 10
        Me.DTs34.Name = "DTs34"
        Me.DTs34.Size = New System.Drawing.Size(130, 23)
        Me.DTs34.TabIndex = 212
        Me.DTs34.Tag = Nothing
        Me.DTs34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTs34.TooltipIntestazione = "DATA"
        Me.DTs34.TooltipTesto = Nothing
        '
        'TXs33
        '
        Me.TXs33.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs33.DataMember = "s33"
        Me.TXs33.DataSource = Nothing
        Me.TXs33.DataSourceIndex = 0
        Me.TXs33.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs33.Location = New System.Drawing.Point(193, 274)
        Me.TXs33.MaxLength = 40
        Me.TXs33.Name = "TXs33"
        Me.TXs33.Size = New System.Drawing.Size(87, 23)
        Me.TXs33.TabIndex = 210
        Me.TXs33.Tag = Nothing
        Me.TXs33.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs33.TooltipIntestazione = Nothing
        Me.TXs33.TooltipTesto = Nothing
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(136, 278)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(51, 15)
        Me.Label202.TabIndex = 211
        Me.Label202.Text = "Numero"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.ForeColor = System.Drawing.Color.Blue
        Me.Label201.Location = New System.Drawing.Point(27, 278)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(97, 15)
        Me.Label201.TabIndex = 209
        Me.Label201.Text = "Sez. busta paga"
        '
        'CHEscludiFilePerc
        '
        Me.CHEscludiFilePerc.CheckBoxText = "Escludi file percipienti"
        Me.CHEscludiFilePerc.Checked = False
        Me.CHEscludiFilePerc.DataMember = "EscludiFilePerc"
        Me.CHEscludiFilePerc.DataSourceIndex = 1
        Me.CHEscludiFilePerc.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHEscludiFilePerc.Location = New System.Drawing.Point(547, 192)
        Me.CHEscludiFilePerc.Name = "CHEscludiFilePerc"
        Me.CHEscludiFilePerc.Size = New System.Drawing.Size(180, 20)
        Me.CHEscludiFilePerc.TabIndex = 208
        Me.CHEscludiFilePerc.Tooltip = Nothing
        Me.CHEscludiFilePerc.TooltipIntestazione = Nothing
        '
        'CHAbilitaArchWEB
        '
        Me.CHAbilitaArchWEB.CheckBoxText = "Pubblica su portale WEB"
        Me.CHAbilitaArchWEB.Checked = False
        Me.CHAbilitaArchWEB.DataMember = "AbilitaArchWEB"
        Me.CHAbilitaArchWEB.DataSourceIndex = 1
        Me.CHAbilitaArchWEB.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHAbilitaArchWEB.Location = New System.Drawing.Point(547, 167)
        Me.CHAbilitaArchWEB.Name = "CHAbilitaArchWEB"
        Me.CHAbilitaArchWEB.Size = New System.Drawing.Size(180, 20)
        Me.CHAbilitaArchWEB.TabIndex = 207
        Me.CHAbilitaArchWEB.Tooltip = Nothing
        Me.CHAbilitaArchWEB.TooltipIntestazione = Nothing
        '
        'LineaControl28
        '
        Me.LineaControl28.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl28.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl28.Location = New System.Drawing.Point(540, 145)
        Me.LineaControl28.Name = "LineaControl28"
        Me.LineaControl28.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Verticale
        Me.LineaControl28.Size = New System.Drawing.Size(1, 74)
        Me.LineaControl28.SpessoreLinea = 1
        Me.LineaControl28.TabIndex = 206
        Me.LineaControl28.Text = "LineaControl28"
        '
        'LineaControl27
        '
        Me.LineaControl27.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl27.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl27.Location = New System.Drawing.Point(540, 145)
        Me.LineaControl27.Name = "LineaControl27"
        Me.LineaControl27.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl27.Size = New System.Drawing.Size(244, 1)
        Me.LineaControl27.SpessoreLinea = 1
        Me.LineaControl27.TabIndex = 205
        Me.LineaControl27.Text = "LineaControl27"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.ForeColor = System.Drawing.Color.Blue
        Me.Label200.Location = New System.Drawing.Point(547, 149)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(198, 15)
        Me.Label200.TabIndex = 204
        Me.Label200.Text = "Default archiviazione documentale"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.ForeColor = System.Drawing.Color.Blue
        Me.Label199.Location = New System.Drawing.Point(27, 247)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(163, 15)
        Me.Label199.TabIndex = 203
        Me.Label199.Text = "Autorizzazioni Stampa laser"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.ForeColor = System.Drawing.Color.Blue
        Me.Label198.Location = New System.Drawing.Point(12, 232)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(219, 15)
        Me.Label198.TabIndex = 202
        Me.Label198.Text = "PERSONALIZZAZIONE LIBRO UNICO"
        '
        'LineaControl26
        '
        Me.LineaControl26.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl26.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl26.Location = New System.Drawing.Point(12, 218)
        Me.LineaControl26.Name = "LineaControl26"
        Me.LineaControl26.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl26.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl26.SpessoreLinea = 1
        Me.LineaControl26.TabIndex = 201
        Me.LineaControl26.Text = "LineaControl26"
        '
        'CHo2
        '
        Me.CHo2.CheckBoxText = "Controllo data di cessazione"
        Me.CHo2.Checked = False
        Me.CHo2.DataMember = "o2"
        Me.CHo2.DataSourceIndex = 0
        Me.CHo2.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHo2.Location = New System.Drawing.Point(280, 192)
        Me.CHo2.Name = "CHo2"
        Me.CHo2.Size = New System.Drawing.Size(180, 20)
        Me.CHo2.TabIndex = 200
        Me.CHo2.Tooltip = Nothing
        Me.CHo2.TooltipIntestazione = Nothing
        '
        'Label197
        '
        Me.Label197.Location = New System.Drawing.Point(300, 160)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(122, 44)
        Me.Label197.TabIndex = 199
        Me.Label197.Text = "Arrotondamento S.C. parametri RV e ST"
        '
        'TNs30
        '
        Me.TNs30.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNs30.DataMember = "s30"
        Me.TNs30.DataSource = Nothing
        Me.TNs30.DataSourceIndex = 0
        Me.TNs30.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs30.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs30.Location = New System.Drawing.Point(428, 160)
        Me.TNs30.MaxLength = 32767
        Me.TNs30.Name = "TNs30"
        Me.TNs30.Size = New System.Drawing.Size(32, 23)
        Me.TNs30.TabIndex = 198
        Me.TNs30.Tag = Nothing
        Me.TNs30.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    End Sub

End Class
