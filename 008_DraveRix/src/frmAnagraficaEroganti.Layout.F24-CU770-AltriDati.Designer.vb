Partial Class frmAnagraficaEroganti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificare nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.NDCrim.DataSource = Nothing
        Me.NDCrim.DataSourceIndex = 0
        Me.NDCrim.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDCrim.Location = New System.Drawing.Point(144, 105)
        Me.NDCrim.MaxLength = 32767
        Me.NDCrim.Name = "NDCrim"
        Me.NDCrim.NumDecimali = 2
        Me.NDCrim.Size = New System.Drawing.Size(112, 23)
        Me.NDCrim.TabIndex = 171
        Me.NDCrim.Tag = Nothing
        Me.NDCrim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDCrim.TooltipIntestazione = Nothing
        Me.NDCrim.TooltipTesto = Nothing
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Blue
        Me.Label67.Location = New System.Drawing.Point(8, 82)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(123, 15)
        Me.Label67.TabIndex = 170
        Me.Label67.Text = "CREDITI D'IMPOSTA"
        '
        'LineaControl7
        '
        Me.LineaControl7.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl7.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl7.Location = New System.Drawing.Point(8, 67)
        Me.LineaControl7.Name = "LineaControl7"
        Me.LineaControl7.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl7.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl7.SpessoreLinea = 1
        Me.LineaControl7.TabIndex = 169
        Me.LineaControl7.Text = "LineaControl7"
        '
        'CHInvioFiscoOnLine
        '
        Me.CHInvioFiscoOnLine.CheckBoxText = "Invio Entratel da parte dell'azienda"
        Me.CHInvioFiscoOnLine.Checked = False
        Me.CHInvioFiscoOnLine.DataMember = ""
        Me.CHInvioFiscoOnLine.DataSourceIndex = 1
        Me.CHInvioFiscoOnLine.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHInvioFiscoOnLine.Location = New System.Drawing.Point(294, 41)
        Me.CHInvioFiscoOnLine.Name = "CHInvioFiscoOnLine"
        Me.CHInvioFiscoOnLine.Size = New System.Drawing.Size(227, 20)
        Me.CHInvioFiscoOnLine.TabIndex = 168
        Me.CHInvioFiscoOnLine.Tooltip = Nothing
        Me.CHInvioFiscoOnLine.TooltipIntestazione = Nothing
        '
        'CHInas
        '
        Me.CHInas.CheckBoxText = "Imposta non coincidente con anno solare"
        Me.CHInas.Checked = False
        Me.CHInas.DataMember = ""
        Me.CHInas.DataSourceIndex = 0
        Me.CHInas.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHInas.Location = New System.Drawing.Point(8, 41)
        Me.CHInas.Name = "CHInas"
        Me.CHInas.Size = New System.Drawing.Size(256, 20)
        Me.CHInas.TabIndex = 167
        Me.CHInas.Tooltip = Nothing
        Me.CHInas.TooltipIntestazione = Nothing
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.Location = New System.Drawing.Point(8, 14)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(160, 15)
        Me.Label66.TabIndex = 118
        Me.Label66.Text = "INFORMAZIONI GENERALI"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.CFCFSubentrante)
        Me.TabPage6.Controls.Add(Me.Label132)
        Me.TabPage6.Controls.Add(Me.LineaControl21)
        Me.TabPage6.Controls.Add(Me.TXs67)
        Me.TabPage6.Controls.Add(Me.Label131)
        Me.TabPage6.Controls.Add(Me.Label127)
        Me.TabPage6.Controls.Add(Me.LineaControl20)
        Me.TabPage6.Controls.Add(Me.Label126)
        Me.TabPage6.Controls.Add(Me.Label130)
        Me.TabPage6.Controls.Add(Me.LineaControl19)
        Me.TabPage6.Controls.Add(Me.TXFiel)
        Me.TabPage6.Controls.Add(Me.Label129)
        Me.TabPage6.Controls.Add(Me.LineaControl18)
        Me.TabPage6.Controls.Add(Me.TXs02)
        Me.TabPage6.Controls.Add(Me.TXAnnotazioneZZCU)
        Me.TabPage6.Controls.Add(Me.Label128)
        Me.TabPage6.Controls.Add(Me.DTd02)
        Me.TabPage6.Controls.Add(Me.Label125)
        Me.TabPage6.Controls.Add(Me.Label124)
        Me.TabPage6.Controls.Add(Me.LineaControl17)
        Me.TabPage6.Controls.Add(Me.NDn13)
        Me.TabPage6.Controls.Add(Me.Label123)
        Me.TabPage6.Controls.Add(Me.NDIacc)
        Me.TabPage6.Controls.Add(Me.Label122)
        Me.TabPage6.Controls.Add(Me.Label121)
        Me.TabPage6.Controls.Add(Me.NDImcr)
        Me.TabPage6.Controls.Add(Me.NDCrut)
        Me.TabPage6.Controls.Add(Me.Label120)
        Me.TabPage6.Controls.Add(Me.Label119)
        Me.TabPage6.Controls.Add(Me.Label118)
        Me.TabPage6.Controls.Add(Me.LineaControl16)
        Me.TabPage6.Controls.Add(Me.CBSituaz)
        Me.TabPage6.Controls.Add(Me.Label112)
        Me.TabPage6.Controls.Add(Me.Label111)
        Me.TabPage6.Controls.Add(Me.CBNatGiu)
        Me.TabPage6.Controls.Add(Me.Label110)
        Me.TabPage6.Controls.Add(Me.CBStato)
        Me.TabPage6.Controls.Add(Me.TXAtti)
        Me.TabPage6.Controls.Add(Me.Label109)
        Me.TabPage6.Controls.Add(Me.Label108)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1089, 639)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Mod. CU/770"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'CFCFSubentrante
        '
        Me.CFCFSubentrante.Avviso = FeniceUCCore.ucCF.EAvviso.Information
        Me.CFCFSubentrante.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFCFSubentrante.DataMember = "CFSubentrante"
        Me.CFCFSubentrante.DataSource = Nothing
        Me.CFCFSubentrante.DataSourceIndex = 1
        Me.CFCFSubentrante.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CFCFSubentrante.Location = New System.Drawing.Point(227, 600)
        Me.CFCFSubentrante.MaxLength = 16
        Me.CFCFSubentrante.MinLength = 11
        Me.CFCFSubentrante.Name = "CFCFSubentrante"
        Me.CFCFSubentrante.Size = New System.Drawing.Size(157, 23)
        Me.CFCFSubentrante.TabIndex = 227
        Me.CFCFSubentrante.Tag = Nothing
        Me.CFCFSubentrante.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFCFSubentrante.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFCFSubentrante.TooltipTesto = Nothing
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(9, 600)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(197, 15)
        Me.Label132.TabIndex = 228
        Me.Label132.Text = "Codice Fiscale sostituto subentrante"
        '
        'LineaControl21
        '
        Me.LineaControl21.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl21.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl21.Location = New System.Drawing.Point(9, 593)
        Me.LineaControl21.Name = "LineaControl21"
        Me.LineaControl21.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl21.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl21.SpessoreLinea = 1
        Me.LineaControl21.TabIndex = 226
        Me.LineaControl21.Text = "LineaControl21"
        '
        'TXs67
        '
        Me.TXs67.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TXs67.DataMember = "s67"
        Me.TXs67.DataSource = Nothing
        Me.TXs67.DataSourceIndex = 0
        Me.TXs67.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs67.Location = New System.Drawing.Point(227, 564)
        Me.TXs67.MaxLength = 0
        Me.TXs67.Name = "TXs67"
        Me.TXs67.Size = New System.Drawing.Size(157, 23)
        Me.TXs67.TabIndex = 225
        Me.TXs67.Tag = Nothing
        Me.TXs67.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs67.TooltipIntestazione = Nothing
        Me.TXs67.TooltipTesto = Nothing
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(9, 564)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(202, 15)
        Me.Label131.TabIndex = 224
        Me.Label131.Text = "Codice azienda per lavoro autonomo"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Blue
        Me.Label127.Location = New System.Drawing.Point(9, 546)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(149, 15)
        Me.Label127.TabIndex = 223
        Me.Label127.Text = "CU LAVORO AUTONOMO"
        '
        'LineaControl20
        '
        Me.LineaControl20.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl20.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl20.Location = New System.Drawing.Point(9, 533)
        Me.LineaControl20.Name = "LineaControl20"
        Me.LineaControl20.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl20.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl20.SpessoreLinea = 1
        Me.LineaControl20.TabIndex = 222
        Me.LineaControl20.Text = "LineaControl20"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(9, 457)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(21, 15)
        Me.Label126.TabIndex = 221
        Me.Label126.Text = "ZZ"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Blue
        Me.Label130.Location = New System.Drawing.Point(9, 439)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(110, 15)
        Me.Label130.TabIndex = 220
        Me.Label130.Text = "CU ANNOTAZIONI"
        '
        'LineaControl19
        '
        Me.LineaControl19.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl19.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl19.Location = New System.Drawing.Point(9, 426)
        Me.LineaControl19.Name = "LineaControl19"
        Me.LineaControl19.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl19.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl19.SpessoreLinea = 1
        Me.LineaControl19.TabIndex = 219
        Me.LineaControl19.Text = "LineaControl19"
        '
        'TXFiel
        '
        Me.TXFiel.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TXFiel.DataMember = "Fiel"
        Me.TXFiel.DataSource = Nothing
        Me.TXFiel.DataSourceIndex = 0
        Me.TXFiel.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXFiel.Location = New System.Drawing.Point(153, 397)
        Me.TXFiel.MaxLength = 0
        Me.TXFiel.Name = "TXFiel"
        Me.TXFiel.Size = New System.Drawing.Size(537, 23)
        Me.TXFiel.TabIndex = 217
        Me.TXFiel.Tag = Nothing
        Me.TXFiel.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXFiel.TooltipIntestazione = Nothing
        Me.TXFiel.TooltipTesto = Nothing
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(9, 397)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(138, 15)
        Me.Label129.TabIndex = 218
        Me.Label129.Text = "Firma elettronica CU/770"
        '
        'LineaControl18
        '
        Me.LineaControl18.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl18.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl18.Location = New System.Drawing.Point(9, 390)
        Me.LineaControl18.Name = "LineaControl18"
        Me.LineaControl18.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl18.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl18.SpessoreLinea = 1
        Me.LineaControl18.TabIndex = 216
        Me.LineaControl18.Text = "LineaControl18"
        '
        'TXs02
        '
        Me.TXs02.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TXs02.DataMember = "s02"
        Me.TXs02.DataSource = Nothing
        Me.TXs02.DataSourceIndex = 0
        Me.TXs02.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs02.Location = New System.Drawing.Point(416, 358)
        Me.TXs02.MaxLength = 0
        Me.TXs02.Name = "TXs02"
        Me.TXs02.Size = New System.Drawing.Size(274, 23)
        Me.TXs02.TabIndex = 215
        Me.TXs02.Tag = Nothing
        Me.TXs02.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs02.TooltipIntestazione = Nothing
        Me.TXs02.TooltipTesto = Nothing
        '
        'TXAnnotazioneZZCU
        '
        Me.TXAnnotazioneZZCU.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TXAnnotazioneZZCU.DataMember = "AnnotazioneZZCU"
        Me.TXAnnotazioneZZCU.DataSource = Nothing
        Me.TXAnnotazioneZZCU.DataSourceIndex = 1
        Me.TXAnnotazioneZZCU.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXAnnotazioneZZCU.Location = New System.Drawing.Point(116, 457)
        Me.TXAnnotazioneZZCU.MaxLength = 0
        Me.TXAnnotazioneZZCU.Name = "TXAnnotazioneZZCU"
        Me.TXAnnotazioneZZCU.Size = New System.Drawing.Size(665, 70)
        Me.TXAnnotazioneZZCU.TabIndex = 213
        Me.TXAnnotazioneZZCU.Tag = Nothing
        Me.TXAnnotazioneZZCU.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXAnnotazioneZZCU.TooltipIntestazione = Nothing
        Me.TXAnnotazioneZZCU.TooltipTesto = Nothing
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(309, 358)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(75, 15)
        Me.Label128.TabIndex = 214
        Me.Label128.Text = "File generato"
        '
        'DTd02
        '
        Me.DTd02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTd02.DataMember = "d02"
        Me.DTd02.DataSource = Nothing
        Me.DTd02.DataSourceIndex = 0
        Me.DTd02.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTd02.Location = New System.Drawing.Point(116, 357)
        Me.DTd02.MaxLength = 10
        Me.DTd02.Name = "DTd02"
        Me.DTd02.Size = New System.Drawing.Size(95, 24)
        Me.DTd02.TabIndex = 211
        Me.DTd02.Tag = Nothing
        Me.DTd02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTd02.TooltipIntestazione = "DATA"
        Me.DTd02.TooltipTesto = Nothing
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(9, 357)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(101, 15)
        Me.Label125.TabIndex = 209
        Me.Label125.Text = "Data esportazione"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Blue
        Me.Label124.Location = New System.Drawing.Point(9, 327)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(248, 15)
        Me.Label124.TabIndex = 186
        Me.Label124.Text = "ESPORTAZIONE SUPPORTO TELEMATICO"
        '
        'LineaControl17
        '
        Me.LineaControl17.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl17.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl17.Location = New System.Drawing.Point(9, 314)
        Me.LineaControl17.Name = "LineaControl17"
        Me.LineaControl17.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl17.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl17.SpessoreLinea = 1
        Me.LineaControl17.TabIndex = 185
        Me.LineaControl17.Text = "LineaControl17"
        '
        'NDn13
        '
        Me.NDn13.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDn13.DataMember = "n13"
        Me.NDn13.DataSource = Nothing
        Me.NDn13.DataSourceIndex = 0
        Me.NDn13.Enabled = False
        Me.NDn13.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDn13.Location = New System.Drawing.Point(578, 285)
        Me.NDn13.MaxLength = 32767
        Me.NDn13.Name = "NDn13"
        Me.NDn13.NumDecimali = 2
        Me.NDn13.Size = New System.Drawing.Size(112, 23)
        Me.NDn13.TabIndex = 184
        Me.NDn13.Tag = Nothing
        Me.NDn13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDn13.TooltipIntestazione = Nothing
        Me.NDn13.TooltipTesto = Nothing
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(406, 285)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(134, 15)
        Me.Label123.TabIndex = 183
        Me.Label123.Text = "(di cui per rivalutazione)"
        '
        'NDIacc
        '
        Me.NDIacc.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDIacc.DataMember = "Iacc"
        Me.NDIacc.DataSource = Nothing
        Me.NDIacc.DataSourceIndex = 0
        Me.NDIacc.Enabled = False
        Me.NDIacc.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDIacc.Location = New System.Drawing.Point(227, 285)
        Me.NDIacc.MaxLength = 32767
        Me.NDIacc.Name = "NDIacc"
        Me.NDIacc.NumDecimali = 2
        Me.NDIacc.Size = New System.Drawing.Size(112, 23)
        Me.NDIacc.TabIndex = 182
        Me.NDIacc.Tag = Nothing
        Me.NDIacc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDIacc.TooltipIntestazione = Nothing
        Me.NDIacc.TooltipTesto = Nothing
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(9, 285)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(144, 15)
        Me.Label122.TabIndex = 181
        Me.Label122.Text = "Credito spettante nel 2025"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Blue
        Me.Label121.Location = New System.Drawing.Point(9, 258)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(409, 15)
        Me.Label121.TabIndex = 180
        Me.Label121.Text = "CREDITO PER ANTICIPO SUL TFR VERSATO NEGLI ANNI 1997 E 1998"
        '
        'NDImcr
        '
        Me.NDImcr.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDImcr.DataMember = "Imcr"
        Me.NDImcr.DataSource = Nothing
        Me.NDImcr.DataSourceIndex = 0
        Me.NDImcr.Enabled = False
        Me.NDImcr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDImcr.Location = New System.Drawing.Point(578, 231)
        Me.NDImcr.MaxLength = 32767
        Me.NDImcr.Name = "NDImcr"
        Me.NDImcr.NumDecimali = 2
        Me.NDImcr.Size = New System.Drawing.Size(112, 23)
        Me.NDImcr.TabIndex = 179
        Me.NDImcr.Tag = Nothing
        Me.NDImcr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDImcr.TooltipIntestazione = Nothing
        Me.NDImcr.TooltipTesto = Nothing
        '
        'NDCrut
        '
        Me.NDCrut.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDCrut.DataMember = "Crut"
        Me.NDCrut.DataSource = Nothing
        Me.NDCrut.DataSourceIndex = 0
        Me.NDCrut.Enabled = False
        Me.NDCrut.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDCrut.Location = New System.Drawing.Point(578, 202)
        Me.NDCrut.MaxLength = 32767
        Me.NDCrut.Name = "NDCrut"
        Me.NDCrut.NumDecimali = 2
        Me.NDCrut.Size = New System.Drawing.Size(112, 23)
        Me.NDCrut.TabIndex = 178
        Me.NDCrut.Tag = Nothing
        Me.NDCrut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDCrut.TooltipIntestazione = Nothing
        Me.NDCrut.TooltipTesto = Nothing
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(9, 231)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(126, 15)
        Me.Label120.TabIndex = 177
        Me.Label120.Text = "Credito fine anno 2025"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(9, 202)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(476, 15)
        Me.Label119.TabIndex = 176
        Me.Label119.Text = "Credito residuo anno 2024 (770/25 SX32 [col.2 - col.1]+SX33 [col.2 - col.1]) (770/" &
    "26 SX 4.1)"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Blue
        Me.Label118.Location = New System.Drawing.Point(9, 176)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(286, 15)
        Me.Label118.TabIndex = 175
        Me.Label118.Text = "CREDITI IRPEF UTILIZZATI IN COMPENSAZIONE"
        '
        'LineaControl16
        '
        Me.LineaControl16.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl16.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl16.Location = New System.Drawing.Point(9, 159)
        Me.LineaControl16.Name = "LineaControl16"
        Me.LineaControl16.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl16.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl16.SpessoreLinea = 1
        Me.LineaControl16.TabIndex = 174
        Me.LineaControl16.Text = "LineaControl16"
        '
        'CBSituaz
        '
        Me.CBSituaz.DataMember = "Situ"
        Me.CBSituaz.DataSource = Nothing
        Me.CBSituaz.DataSourceIndex = 0
        Me.CBSituaz.Descrizione = Nothing
        Me.CBSituaz.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBSituaz.ItemsDataSource = Nothing
        Me.CBSituaz.Location = New System.Drawing.Point(120, 130)
        Me.CBSituaz.Name = "CBSituaz"
        Me.CBSituaz.Size = New System.Drawing.Size(570, 23)
        Me.CBSituaz.TabIndex = 164
        Me.CBSituaz.Tooltip = Nothing
        Me.CBSituaz.TooltipIntestazione = Nothing
        Me.CBSituaz.Valore = Nothing
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(9, 134)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(61, 15)
        Me.Label112.TabIndex = 163
        Me.Label112.Text = "Situazione"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(9, 105)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(92, 15)
        Me.Label111.TabIndex = 162
        Me.Label111.Text = "Natura giuridica"
        '
        'CBNatGiu
        '
        Me.CBNatGiu.DataMember = "Cong"
        Me.CBNatGiu.DataSource = Nothing
        Me.CBNatGiu.DataSourceIndex = 0
        Me.CBNatGiu.Descrizione = Nothing
        Me.CBNatGiu.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBNatGiu.ItemsDataSource = Nothing
        Me.CBNatGiu.Location = New System.Drawing.Point(120, 101)
        Me.CBNatGiu.Name = "CBNatGiu"
        Me.CBNatGiu.Size = New System.Drawing.Size(570, 23)
        Me.CBNatGiu.TabIndex = 161
        Me.CBNatGiu.Tooltip = Nothing
        Me.CBNatGiu.TooltipIntestazione = Nothing
        Me.CBNatGiu.Valore = Nothing
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(9, 76)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(34, 15)
        Me.Label110.TabIndex = 160
        Me.Label110.Text = "Stato"
        '
        'CBStato
        '
        Me.CBStato.DataMember = "Stat"
        Me.CBStato.DataSource = Nothing
        Me.CBStato.DataSourceIndex = 0
        Me.CBStato.Descrizione = Nothing
        Me.CBStato.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBStato.ItemsDataSource = Nothing
        Me.CBStato.Location = New System.Drawing.Point(120, 72)
        Me.CBStato.Name = "CBStato"
        Me.CBStato.Size = New System.Drawing.Size(570, 23)
        Me.CBStato.TabIndex = 159
        Me.CBStato.Tooltip = Nothing
        Me.CBStato.TooltipIntestazione = Nothing
        Me.CBStato.Valore = Nothing
        '
        'TXAtti
        '
        Me.TXAtti.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXAtti.DataMember = "Atti"
        Me.TXAtti.DataSource = Nothing
        Me.TXAtti.DataSourceIndex = 0
        Me.TXAtti.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXAtti.Location = New System.Drawing.Point(120, 43)
        Me.TXAtti.MaxLength = 0
        Me.TXAtti.Name = "TXAtti"
        Me.TXAtti.Size = New System.Drawing.Size(105, 23)
        Me.TXAtti.TabIndex = 157
        Me.TXAtti.Tag = Nothing
        Me.TXAtti.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXAtti.TooltipIntestazione = Nothing
        Me.TXAtti.TooltipTesto = Nothing
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(9, 46)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(83, 15)
        Me.Label109.TabIndex = 158
        Me.Label109.Text = "Codice attività"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Blue
        Me.Label108.Location = New System.Drawing.Point(8, 14)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(217, 15)
        Me.Label108.TabIndex = 119
        Me.Label108.Text = "ALTRI DATI RELATIVI AL SOSTITUTO"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TXCNEL)
        Me.TabPage7.Controls.Add(Me.Label164)
        Me.TabPage7.Controls.Add(Me.TXs62)
        Me.TabPage7.Controls.Add(Me.Label163)
        Me.TabPage7.Controls.Add(Me.Label162)
        Me.TabPage7.Controls.Add(Me.LineaControl25)
        Me.TabPage7.Controls.Add(Me.TXd07)
        Me.TabPage7.Controls.Add(Me.btnForza)
        Me.TabPage7.Controls.Add(Me.CBo10)
        Me.TabPage7.Controls.Add(Me.CBRieu)
        Me.TabPage7.Controls.Add(Me.Label161)
        Me.TabPage7.Controls.Add(Me.NDAtfr)
        Me.TabPage7.Controls.Add(Me.TXs57)
        Me.TabPage7.Controls.Add(Me.Label160)
        Me.TabPage7.Controls.Add(Me.TXs07)
        Me.TabPage7.Controls.Add(Me.Label159)
        Me.TabPage7.Controls.Add(Me.LineaControl24)
        Me.TabPage7.Controls.Add(Me.Label158)
        Me.TabPage7.Controls.Add(Me.CBTipoPagamento)
        Me.TabPage7.Controls.Add(Me.Label157)
        Me.TabPage7.Controls.Add(Me.CBCodContr)
        Me.TabPage7.Controls.Add(Me.Label156)
        Me.TabPage7.Controls.Add(Me.LineaControl23)
        Me.TabPage7.Controls.Add(Me.CHo11)
        Me.TabPage7.Controls.Add(Me.CHo4)
        Me.TabPage7.Controls.Add(Me.TXs03)
        Me.TabPage7.Controls.Add(Me.Label155)
        Me.TabPage7.Controls.Add(Me.LineaControl22)
        Me.TabPage7.Controls.Add(Me.TXFiel1)
        Me.TabPage7.Controls.Add(Me.Label154)
        Me.TabPage7.Controls.Add(Me.CFs56)
        Me.TabPage7.Controls.Add(Me.Label153)
        Me.TabPage7.Controls.Add(Me.TXs55)
        Me.TabPage7.Controls.Add(Me.Label152)
        Me.TabPage7.Controls.Add(Me.TXs54)
        Me.TabPage7.Controls.Add(Me.Label151)
        Me.TabPage7.Controls.Add(Me.TXs53)
        Me.TabPage7.Controls.Add(Me.Label150)
        Me.TabPage7.Controls.Add(Me.TXs52)
        Me.TabPage7.Controls.Add(Me.Label149)
        Me.TabPage7.Controls.Add(Me.TXs51)
        Me.TabPage7.Controls.Add(Me.Label144)
        Me.TabPage7.Controls.Add(Me.Label145)
        Me.TabPage7.Controls.Add(Me.TNCplr)
        Me.TabPage7.Controls.Add(Me.TXPrlr)
        Me.TabPage7.Controls.Add(Me.Label146)
        Me.TabPage7.Controls.Add(Me.TXCrlr)
        Me.TabPage7.Controls.Add(Me.Label147)
        Me.TabPage7.Controls.Add(Me.TXInlr)
        Me.TabPage7.Controls.Add(Me.Label148)
        Me.TabPage7.Controls.Add(Me.Label143)
        Me.TabPage7.Controls.Add(Me.CBCodCar)
        Me.TabPage7.Controls.Add(Me.TXTelr)
        Me.TabPage7.Controls.Add(Me.Label141)
        Me.TabPage7.Controls.Add(Me.CFCofr)
        Me.TabPage7.Controls.Add(Me.Label142)
        Me.TabPage7.Controls.Add(Me.Label140)
        Me.TabPage7.Controls.Add(Me.DTDapr)
        Me.TabPage7.Controls.Add(Me.TXPnlr)
        Me.TabPage7.Controls.Add(Me.Label134)
        Me.TabPage7.Controls.Add(Me.TXCnlr)
        Me.TabPage7.Controls.Add(Me.Label135)
        Me.TabPage7.Controls.Add(Me.Label136)
        Me.TabPage7.Controls.Add(Me.SXSelr)
        Me.TabPage7.Controls.Add(Me.Label137)
        Me.TabPage7.Controls.Add(Me.DTDnlr)
        Me.TabPage7.Controls.Add(Me.TXNolr)
        Me.TabPage7.Controls.Add(Me.Label138)
        Me.TabPage7.Controls.Add(Me.TXColr)
        Me.TabPage7.Controls.Add(Me.Label139)
        Me.TabPage7.Controls.Add(Me.Label133)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1089, 639)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Altri Dati"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TXCNEL
        '
        Me.TXCNEL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXCNEL.DataMember = "CNEL"
        Me.TXCNEL.DataSource = Nothing
        Me.TXCNEL.DataSourceIndex = 1
        Me.TXCNEL.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXCNEL.Location = New System.Drawing.Point(133, 570)
        Me.TXCNEL.MaxLength = 40
        Me.TXCNEL.Name = "TXCNEL"
        Me.TXCNEL.Size = New System.Drawing.Size(67, 23)
        Me.TXCNEL.TabIndex = 234
        Me.TXCNEL.Tag = Nothing
        Me.TXCNEL.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXCNEL.TooltipIntestazione = Nothing
        Me.TXCNEL.TooltipTesto = Nothing
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(11, 574)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(116, 15)
        Me.Label164.TabIndex = 235
        Me.Label164.Text = "Cod. contratto CNEL"
        '
        'TXs62
        '
        Me.TXs62.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs62.DataMember = "s62"
        Me.TXs62.DataSource = Nothing
        Me.TXs62.DataSourceIndex = 0
        Me.TXs62.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs62.Location = New System.Drawing.Point(133, 541)
        Me.TXs62.MaxLength = 40
        Me.TXs62.Name = "TXs62"
        Me.TXs62.Size = New System.Drawing.Size(67, 23)
        Me.TXs62.TabIndex = 232
        Me.TXs62.Tag = Nothing
        Me.TXs62.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs62.TooltipIntestazione = Nothing
        Me.TXs62.TooltipTesto = Nothing
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(11, 545)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(112, 15)
        Me.Label163.TabIndex = 233
        Me.Label163.Text = "Cod. contratto INPS"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.Blue
        Me.Label162.Location = New System.Drawing.Point(11, 523)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(300, 15)
        Me.Label162.TabIndex = 231
        Me.Label162.Text = "CONTRATTO STANDARD PER NUOVI PERCIPIENTI"
        '
        'LineaControl25
        '
        Me.LineaControl25.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl25.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl25.Location = New System.Drawing.Point(11, 515)
        Me.LineaControl25.Name = "LineaControl25"
        Me.LineaControl25.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl25.Size = New System.Drawing.Size(418, 1)
        Me.LineaControl25.SpessoreLinea = 1
        Me.LineaControl25.TabIndex = 230
        Me.LineaControl25.Text = "LineaControl25"
        '
        'TXd07
        '
        Me.TXd07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXd07.DataMember = "d07"
        Me.TXd07.DataSource = Nothing
        Me.TXd07.DataSourceIndex = 0
        Me.TXd07.Enabled = False
        Me.TXd07.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXd07.Location = New System.Drawing.Point(434, 457)
        Me.TXd07.MaxLength = 40
        Me.TXd07.Name = "TXd07"
        Me.TXd07.Size = New System.Drawing.Size(90, 23)
        Me.TXd07.TabIndex = 229
        Me.TXd07.Tag = Nothing
        Me.TXd07.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXd07.TooltipIntestazione = Nothing
        Me.TXd07.TooltipTesto = Nothing
        '
        'btnForza
        '
        Me.btnForza.Location = New System.Drawing.Point(789, 457)
        Me.btnForza.Name = "btnForza"
        Me.btnForza.Size = New System.Drawing.Size(95, 25)
        Me.btnForza.TabIndex = 228
        '
        'CBo10
        '
        Me.CBo10.CheckBoxText = "Escludi da verifica dupliche automatiche"
        Me.CBo10.Checked = False
        Me.CBo10.DataMember = "o10"
        Me.CBo10.DataSourceIndex = 0
        Me.CBo10.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBo10.Location = New System.Drawing.Point(435, 567)
        Me.CBo10.Name = "CBo10"
        Me.CBo10.Size = New System.Drawing.Size(253, 20)
        Me.CBo10.TabIndex = 203
        Me.CBo10.Tooltip = Nothing
        Me.CBo10.TooltipIntestazione = Nothing
        '
        'CBRieu
        '
        Me.CBRieu.CheckBoxText = "Ditta CU/770"
        Me.CBRieu.Checked = False
        Me.CBRieu.DataMember = "Rieu"
        Me.CBRieu.DataSourceIndex = 0
        Me.CBRieu.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBRieu.Location = New System.Drawing.Point(435, 541)
        Me.CBRieu.Name = "CBRieu"
        Me.CBRieu.Size = New System.Drawing.Size(116, 20)
        Me.CBRieu.TabIndex = 202
        Me.CBRieu.Tooltip = Nothing
        Me.CBRieu.TooltipIntestazione = Nothing
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(574, 519)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(106, 15)
        Me.Label161.TabIndex = 201
        Me.Label161.Text = "Versione Ditta base"
        '
        'NDAtfr
        '
        Me.NDAtfr.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDAtfr.DataMember = "Atfr"
        Me.NDAtfr.DataSource = Nothing
        Me.NDAtfr.DataSourceIndex = 0
        Me.NDAtfr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDAtfr.Location = New System.Drawing.Point(693, 515)
        Me.NDAtfr.MaxLength = 32767
        Me.NDAtfr.Name = "NDAtfr"
        Me.NDAtfr.NumDecimali = 3
        Me.NDAtfr.Size = New System.Drawing.Size(90, 23)
        Me.NDAtfr.TabIndex = 200
        Me.NDAtfr.Tag = Nothing
        Me.NDAtfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDAtfr.TooltipIntestazione = Nothing
        Me.NDAtfr.TooltipTesto = Nothing
        '
        'TXs57
        '
        Me.TXs57.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs57.DataMember = "s57"
        Me.TXs57.DataSource = Nothing
        Me.TXs57.DataSourceIndex = 0
        Me.TXs57.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs57.Location = New System.Drawing.Point(693, 486)
        Me.TXs57.MaxLength = 40
        Me.TXs57.Name = "TXs57"
        Me.TXs57.Size = New System.Drawing.Size(90, 23)
        Me.TXs57.TabIndex = 198
        Me.TXs57.Tag = Nothing
        Me.TXs57.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs57.TooltipIntestazione = Nothing
        Me.TXs57.TooltipTesto = Nothing
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(530, 490)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(150, 15)
        Me.Label160.TabIndex = 199
        Me.Label160.Text = "Versione aliquote comunali"
        '
        'TXs07
        '
        Me.TXs07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs07.DataMember = "s07"
        Me.TXs07.DataSource = Nothing
        Me.TXs07.DataSourceIndex = 0
        Me.TXs07.Enabled = False
        Me.TXs07.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs07.Location = New System.Drawing.Point(530, 457)
        Me.TXs07.MaxLength = 40
        Me.TXs07.Name = "TXs07"
        Me.TXs07.Size = New System.Drawing.Size(253, 23)
        Me.TXs07.TabIndex = 197
        Me.TXs07.Tag = Nothing
        Me.TXs07.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs07.TooltipIntestazione = Nothing
        Me.TXs07.TooltipTesto = Nothing
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
