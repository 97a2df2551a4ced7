Partial Class frmAnagraficaEroganti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label33
        '
        Me.Label33.Size = New System.Drawing.Size(90, 15)
        Me.Label33.TabIndex = 134
        Me.Label33.Text = "di cui x interessi"
        '
        'NDn10
        '
        Me.NDn10.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDn10.DataMember = "n10"
        Me.NDn10.DataSource = Nothing
        Me.NDn10.DataSourceIndex = 0
        Me.NDn10.Enabled = False
        Me.NDn10.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDn10.Location = New System.Drawing.Point(635, 134)
        Me.NDn10.MaxLength = 32767
        Me.NDn10.Name = "NDn10"
        Me.NDn10.NumDecimali = 2
        Me.NDn10.Size = New System.Drawing.Size(112, 23)
        Me.NDn10.TabIndex = 133
        Me.NDn10.Tag = Nothing
        Me.NDn10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDn10.TooltipIntestazione = Nothing
        Me.NDn10.TooltipTesto = Nothing
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(539, 110)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(90, 15)
        Me.Label34.TabIndex = 132
        Me.Label34.Text = "di cui x interessi"
        '
        'NDn09
        '
        Me.NDn09.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDn09.DataMember = "n09"
        Me.NDn09.DataSource = Nothing
        Me.NDn09.DataSourceIndex = 0
        Me.NDn09.Enabled = False
        Me.NDn09.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDn09.Location = New System.Drawing.Point(635, 105)
        Me.NDn09.MaxLength = 32767
        Me.NDn09.Name = "NDn09"
        Me.NDn09.NumDecimali = 2
        Me.NDn09.Size = New System.Drawing.Size(112, 23)
        Me.NDn09.TabIndex = 131
        Me.NDn09.Tag = Nothing
        Me.NDn09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDn09.TooltipIntestazione = Nothing
        Me.NDn09.TooltipTesto = Nothing
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(307, 168)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(66, 15)
        Me.Label31.TabIndex = 130
        Me.Label31.Text = "Quarta rata"
        '
        'NDn08
        '
        Me.NDn08.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDn08.DataMember = "n08"
        Me.NDn08.DataSource = Nothing
        Me.NDn08.DataSourceIndex = 0
        Me.NDn08.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDn08.Location = New System.Drawing.Point(417, 163)
        Me.NDn08.MaxLength = 32767
        Me.NDn08.Name = "NDn08"
        Me.NDn08.NumDecimali = 2
        Me.NDn08.Size = New System.Drawing.Size(112, 23)
        Me.NDn08.TabIndex = 129
        Me.NDn08.Tag = Nothing
        Me.NDn08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDn08.TooltipIntestazione = Nothing
        Me.NDn08.TooltipTesto = Nothing
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(307, 139)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 15)
        Me.Label30.TabIndex = 128
        Me.Label30.Text = "Terza rata"
        '
        'NDn07
        '
        Me.NDn07.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDn07.DataMember = "n07"
        Me.NDn07.DataSource = Nothing
        Me.NDn07.DataSourceIndex = 0
        Me.NDn07.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDn07.Location = New System.Drawing.Point(417, 134)
        Me.NDn07.MaxLength = 32767
        Me.NDn07.Name = "NDn07"
        Me.NDn07.NumDecimali = 2
        Me.NDn07.Size = New System.Drawing.Size(112, 23)
        Me.NDn07.TabIndex = 127
        Me.NDn07.Tag = Nothing
        Me.NDn07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDn07.TooltipIntestazione = Nothing
        Me.NDn07.TooltipTesto = Nothing
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(307, 110)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 15)
        Me.Label28.TabIndex = 126
        Me.Label28.Text = "Seconda rata"
        '
        'NDn06
        '
        Me.NDn06.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDn06.DataMember = "n06"
        Me.NDn06.DataSource = Nothing
        Me.NDn06.DataSourceIndex = 0
        Me.NDn06.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDn06.Location = New System.Drawing.Point(417, 105)
        Me.NDn06.MaxLength = 32767
        Me.NDn06.Name = "NDn06"
        Me.NDn06.NumDecimali = 2
        Me.NDn06.Size = New System.Drawing.Size(112, 23)
        Me.NDn06.TabIndex = 125
        Me.NDn06.Tag = Nothing
        Me.NDn06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDn06.TooltipIntestazione = Nothing
        Me.NDn06.TooltipTesto = Nothing
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(307, 81)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 15)
        Me.Label27.TabIndex = 124
        Me.Label27.Text = "Prima o unica rata"
        '
        'NDn05
        '
        Me.NDn05.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDn05.DataMember = "n05"
        Me.NDn05.DataSource = Nothing
        Me.NDn05.DataSourceIndex = 0
        Me.NDn05.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDn05.Location = New System.Drawing.Point(417, 76)
        Me.NDn05.MaxLength = 32767
        Me.NDn05.Name = "NDn05"
        Me.NDn05.NumDecimali = 2
        Me.NDn05.Size = New System.Drawing.Size(112, 23)
        Me.NDn05.TabIndex = 123
        Me.NDn05.Tag = Nothing
        Me.NDn05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDn05.TooltipIntestazione = Nothing
        Me.NDn05.TooltipTesto = Nothing
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(274, 52)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(136, 15)
        Me.Label26.TabIndex = 122
        Me.Label26.Text = "Totale premio da versare"
        '
        'NDn01
        '
        Me.NDn01.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDn01.DataMember = "n01"
        Me.NDn01.DataSource = Nothing
        Me.NDn01.DataSourceIndex = 0
        Me.NDn01.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDn01.Location = New System.Drawing.Point(417, 47)
        Me.NDn01.MaxLength = 32767
        Me.NDn01.Name = "NDn01"
        Me.NDn01.NumDecimali = 2
        Me.NDn01.Size = New System.Drawing.Size(112, 23)
        Me.NDn01.TabIndex = 121
        Me.NDn01.Tag = Nothing
        Me.NDn01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NDn01.TooltipIntestazione = Nothing
        Me.NDn01.TooltipTesto = Nothing
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 76)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(71, 15)
        Me.Label38.TabIndex = 120
        Me.Label38.Text = "Codice ditta"
        '
        'TNs11
        '
        Me.TNs11.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNs11.DataMember = "s11"
        Me.TNs11.DataSource = Nothing
        Me.TNs11.DataSourceIndex = 0
        Me.TNs11.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs11.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNs11.Location = New System.Drawing.Point(126, 76)
        Me.TNs11.MaxLength = 32767
        Me.TNs11.Name = "TNs11"
        Me.TNs11.Size = New System.Drawing.Size(106, 23)
        Me.TNs11.TabIndex = 119
        Me.TNs11.Tag = Nothing
        Me.TNs11.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNs11.TooltipIntestazione = Nothing
        Me.TNs11.TooltipTesto = Nothing
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 47)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(71, 15)
        Me.Label37.TabIndex = 118
        Me.Label37.Text = "Codice sede"
        '
        'TNCsin
        '
        Me.TNCsin.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNCsin.DataMember = "Csin"
        Me.TNCsin.DataSource = Nothing
        Me.TNCsin.DataSourceIndex = 0
        Me.TNCsin.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNCsin.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNCsin.Location = New System.Drawing.Point(126, 47)
        Me.TNCsin.MaxLength = 32767
        Me.TNCsin.Name = "TNCsin"
        Me.TNCsin.Size = New System.Drawing.Size(46, 23)
        Me.TNCsin.TabIndex = 117
        Me.TNCsin.Tag = Nothing
        Me.TNCsin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TNCsin.TooltipIntestazione = Nothing
        Me.TNCsin.TooltipTesto = Nothing
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(6, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(99, 15)
        Me.Label36.TabIndex = 116
        Me.Label36.Text = "DATI GENERALI"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.CBTipoFondo)
        Me.TabPage3.Controls.Add(Me.CBSfsr)
        Me.TabPage3.Controls.Add(Me.Label224)
        Me.TabPage3.Controls.Add(Me.CBUniEMENS)
        Me.TabPage3.Controls.Add(Me.Label117)
        Me.TabPage3.Controls.Add(Me.CBTrattContr)
        Me.TabPage3.Controls.Add(Me.Label116)
        Me.TabPage3.Controls.Add(Me.TXs50)
        Me.TabPage3.Controls.Add(Me.Label98)
        Me.TabPage3.Controls.Add(Me.Label97)
        Me.TabPage3.Controls.Add(Me.DTs49)
        Me.TabPage3.Controls.Add(Me.Label96)
        Me.TabPage3.Controls.Add(Me.DTs48)
        Me.TabPage3.Controls.Add(Me.Label95)
        Me.TabPage3.Controls.Add(Me.LineaControl14)
        Me.TabPage3.Controls.Add(Me.LineaControl13)
        Me.TabPage3.Controls.Add(Me.LineaControl12)
        Me.TabPage3.Controls.Add(Me.Label94)
        Me.TabPage3.Controls.Add(Me.CBInquadramentoPrev)
        Me.TabPage3.Controls.Add(Me.CFCfir)
        Me.TabPage3.Controls.Add(Me.Label93)
        Me.TabPage3.Controls.Add(Me.TXCois)
        Me.TabPage3.Controls.Add(Me.Label92)
        Me.TabPage3.Controls.Add(Me.Label91)
        Me.TabPage3.Controls.Add(Me.CBSediINPS)
        Me.TabPage3.Controls.Add(Me.CHEscludiDaMediaOcc)
        Me.TabPage3.Controls.Add(Me.TXCoau)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.TNCsc1)
        Me.TabPage3.Controls.Add(Me.TXFila)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.TNMain)
        Me.TabPage3.Controls.Add(Me.TXTiat)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.TXNagi)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1089, 639)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "INPS"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'CBTipoFondo
        '
        Me.CBTipoFondo.DataMember = "TipoFondo"
        Me.CBTipoFondo.DataSource = Nothing
        Me.CBTipoFondo.DataSourceIndex = 1
        Me.CBTipoFondo.Descrizione = Nothing
        Me.CBTipoFondo.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBTipoFondo.ItemsDataSource = Nothing
        Me.CBTipoFondo.Location = New System.Drawing.Point(440, 215)
        Me.CBTipoFondo.Name = "CBTipoFondo"
        Me.CBTipoFondo.Size = New System.Drawing.Size(388, 23)
        Me.CBTipoFondo.TabIndex = 178
        Me.CBTipoFondo.Tooltip = Nothing
        Me.CBTipoFondo.TooltipIntestazione = "RATEAZIONE PREMIO"
        Me.CBTipoFondo.TooltipTesto = "Rateazione ai sensi della L. 449/97 (art. 59, comma 19) e della L. 144/99 (art. 5" &
                                      "5, comma 5)"
        Me.CBTipoFondo.Valore = Nothing
        '
        'CBSfsr
        '
        Me.CBSfsr.DataMember = "Sfsr"
        Me.CBSfsr.DataSource = Nothing
        Me.CBSfsr.DataSourceIndex = 0
        Me.CBSfsr.Descrizione = Nothing
        Me.CBSfsr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBSfsr.ItemsDataSource = Nothing
        Me.CBSfsr.Location = New System.Drawing.Point(440, 180)
        Me.CBSfsr.Name = "CBSfsr"
        Me.CBSfsr.Size = New System.Drawing.Size(388, 23)
        Me.CBSfsr.TabIndex = 177
        Me.CBSfsr.Tooltip = Nothing
        Me.CBSfsr.TooltipIntestazione = "RATEAZIONE PREMIO"
        Me.CBSfsr.TooltipTesto = "Rateazione ai sensi della L. 449/97 (art. 59, comma 19) e della L. 144/99 (art. 5" &
                                 "5, comma 5)"
        Me.CBSfsr.Valore = Nothing
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.ForeColor = System.Drawing.Color.Blue
        Me.Label224.Location = New System.Drawing.Point(440, 162)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(151, 15)
        Me.Label224.TabIndex = 176
        Me.Label224.Text = "FONDO DI SOLIDARIETA'"
        '
        'CBUniEMENS
        '
        Me.CBUniEMENS.DataMember = "Stdm"
        Me.CBUniEMENS.DataSource = Nothing
        Me.CBUniEMENS.DataSourceIndex = 0
        Me.CBUniEMENS.Descrizione = Nothing
        Me.CBUniEMENS.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBUniEMENS.ItemsDataSource = Nothing
        Me.CBUniEMENS.Location = New System.Drawing.Point(118, 273)
        Me.CBUniEMENS.Name = "CBUniEMENS"
        Me.CBUniEMENS.Size = New System.Drawing.Size(76, 23)
        Me.CBUniEMENS.TabIndex = 174
        Me.CBUniEMENS.Tooltip = Nothing
        Me.CBUniEMENS.TooltipIntestazione = Nothing
        Me.CBUniEMENS.Valore = Nothing
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(8, 277)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(99, 15)
        Me.Label117.TabIndex = 173
        Me.Label117.Text = "Flusso UniEMENS"
        '
        'CBTrattContr
        '
        Me.CBTrattContr.DataMember = "Dmqi"
        Me.CBTrattContr.DataSource = Nothing
        Me.CBTrattContr.DataSourceIndex = 0
        Me.CBTrattContr.Descrizione = Nothing
        Me.CBTrattContr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBTrattContr.ItemsDataSource = Nothing
        Me.CBTrattContr.Location = New System.Drawing.Point(118, 180)
        Me.CBTrattContr.Name = "CBTrattContr"
        Me.CBTrattContr.Size = New System.Drawing.Size(76, 23)
        Me.CBTrattContr.TabIndex = 172
        Me.CBTrattContr.Tooltip = Nothing
        Me.CBTrattContr.TooltipIntestazione = Nothing
        Me.CBTrattContr.Valore = Nothing
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(8, 177)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(109, 35)
        Me.Label116.TabIndex = 171
        Me.Label116.Text = "Trattenute contrib. effettuate"
        '
        'TXs50
        '
        Me.TXs50.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXs50.DataMember = "s50"
        Me.TXs50.DataSource = Nothing
        Me.TXs50.DataSourceIndex = 0
        Me.TXs50.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs50.Location = New System.Drawing.Point(291, 430)
        Me.TXs50.MaxLength = 0
        Me.TXs50.Name = "TXs50"
        Me.TXs50.Size = New System.Drawing.Size(136, 23)
        Me.TXs50.TabIndex = 169
        Me.TXs50.Tag = Nothing
        Me.TXs50.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXs50.TooltipIntestazione = Nothing
        Me.TXs50.TooltipTesto = Nothing
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(200, 430)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(85, 34)
        Me.Label98.TabIndex = 170
        Me.Label98.Text = "Numero Mod. I.G. 6/Str"
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(7, 430)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(82, 34)
        Me.Label97.TabIndex = 168
        Me.Label97.Text = "Data Mod. I.G. 6/Str"
        '
        'DTs49
        '
        Me.DTs49.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTs49.DataMember = "s49"
        Me.DTs49.DataSource = Nothing
        Me.DTs49.DataSourceIndex = 0
        Me.DTs49.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTs49.Location = New System.Drawing.Point(118, 430)
        Me.DTs49.MaxLength = 10
        Me.DTs49.Name = "DTs49"
        Me.DTs49.Size = New System.Drawing.Size(76, 23)
        Me.DTs49.TabIndex = 167
        Me.DTs49.Tag = Nothing
        Me.DTs49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTs49.TooltipIntestazione = "DATA"
        Me.DTs49.TooltipTesto = Nothing
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(6, 396)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(93, 34)
        Me.Label96.TabIndex = 166
        Me.Label96.Text = "Data dec. ministeriale"
        '
        'DTs48
        '
        Me.DTs48.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTs48.DataMember = "s48"
        Me.DTs48.DataSource = Nothing
        Me.DTs48.DataSourceIndex = 0
        Me.DTs48.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTs48.Location = New System.Drawing.Point(118, 401)
        Me.DTs48.MaxLength = 10
        Me.DTs48.Name = "DTs48"
        Me.DTs48.Size = New System.Drawing.Size(76, 23)
        Me.DTs48.TabIndex = 165
        Me.DTs48.Tag = Nothing
        Me.DTs48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DTs48.TooltipIntestazione = "DATA"
        Me.DTs48.TooltipTesto = Nothing
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Blue
        Me.Label95.Location = New System.Drawing.Point(8, 366)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(186, 15)
        Me.Label95.TabIndex = 164
        Me.Label95.Text = "DATI MOD. I.G. Str./CONG. SR42"
        '
        'LineaControl14
        '
        Me.LineaControl14.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl14.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl14.Location = New System.Drawing.Point(433, 154)
        Me.LineaControl14.Name = "LineaControl14"
        Me.LineaControl14.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Verticale
        Me.LineaControl14.Size = New System.Drawing.Size(1, 350)
        Me.LineaControl14.SpessoreLinea = 1
        Me.LineaControl14.TabIndex = 163
        Me.LineaControl14.Text = "LineaControl14"
        '
        'LineaControl13
        '
        Me.LineaControl13.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl13.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl13.Location = New System.Drawing.Point(433, 154)
        Me.LineaControl13.Name = "LineaControl13"
        Me.LineaControl13.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl13.Size = New System.Drawing.Size(395, 1)
        Me.LineaControl13.SpessoreLinea = 1
        Me.LineaControl13.TabIndex = 162
        Me.LineaControl13.Text = "LineaControl13"
        '
        'LineaControl12
        '
        Me.LineaControl12.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl12.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl12.Location = New System.Drawing.Point(8, 352)
        Me.LineaControl12.Name = "LineaControl12"
        Me.LineaControl12.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl12.Size = New System.Drawing.Size(426, 1)
        Me.LineaControl12.SpessoreLinea = 1
        Me.LineaControl12.TabIndex = 161
        Me.LineaControl12.Text = "LineaControl12"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(266, 126)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(161, 15)
        Me.Label94.TabIndex = 160
        Me.Label94.Text = "Inquadramento previdenziale"
        '
        'CBInquadramentoPrev
        '
        Me.CBInquadramentoPrev.DataMember = "Chac"
        Me.CBInquadramentoPrev.DataSource = Nothing
        Me.CBInquadramentoPrev.DataSourceIndex = 0
        Me.CBInquadramentoPrev.Descrizione = Nothing
        Me.CBInquadramentoPrev.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBInquadramentoPrev.ItemsDataSource = Nothing
        Me.CBInquadramentoPrev.Location = New System.Drawing.Point(433, 122)
        Me.CBInquadramentoPrev.Name = "CBInquadramentoPrev"
        Me.CBInquadramentoPrev.Size = New System.Drawing.Size(253, 23)
        Me.CBInquadramentoPrev.TabIndex = 159
        Me.CBInquadramentoPrev.Tooltip = Nothing
        Me.CBInquadramentoPrev.TooltipIntestazione = Nothing
        Me.CBInquadramentoPrev.Valore = Nothing
        '
        'CFCfir
        '
        Me.CFCfir.Avviso = FeniceUCCore.ucCF.EAvviso.NonValidato
        Me.CFCfir.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CFCfir.DataMember = "Cfir"
        Me.CFCfir.DataSource = Nothing
        Me.CFCfir.DataSourceIndex = 0
        Me.CFCfir.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CFCfir.Location = New System.Drawing.Point(118, 314)
        Me.CFCfir.MaxLength = 16
        Me.CFCfir.MinLength = 11
        Me.CFCfir.Name = "CFCfir"
        Me.CFCfir.Size = New System.Drawing.Size(150, 23)
        Me.CFCfir.TabIndex = 157
        Me.CFCfir.Tag = Nothing
        Me.CFCfir.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CFCfir.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFCfir.TooltipIntestazione = Nothing
        Me.CFCfir.TooltipTesto = Nothing
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(8, 314)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(104, 35)
        Me.Label93.TabIndex = 158
        Me.Label93.Text = "Codice Fiscale titolare PIN"
        '
        'TXCois
        '
        Me.TXCois.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXCois.DataMember = "Cois"
        Me.TXCois.DataSource = Nothing
        Me.TXCois.DataSourceIndex = 0
        Me.TXCois.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXCois.Location = New System.Drawing.Point(118, 244)
        Me.TXCois.MaxLength = 0
        Me.TXCois.Name = "TXCois"
        Me.TXCois.Size = New System.Drawing.Size(150, 23)
        Me.TXCois.TabIndex = 155
        Me.TXCois.Tag = Nothing
        Me.TXCois.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXCois.TooltipIntestazione = Nothing
        Me.TXCois.TooltipTesto = Nothing
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(7, 247)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(76, 15)
        Me.Label92.TabIndex = 156
        Me.Label92.Text = "Codice ISTAT"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(8, 219)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(60, 15)
        Me.Label91.TabIndex = 154
        Me.Label91.Text = "Sede INPS"
        '
        'CBSediINPS
        '
        Me.CBSediINPS.DataMember = "Csap"
        Me.CBSediINPS.DataSource = Nothing
        Me.CBSediINPS.DataSourceIndex = 0
        Me.CBSediINPS.Descrizione = Nothing
        Me.CBSediINPS.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBSediINPS.ItemsDataSource = Nothing
        Me.CBSediINPS.Location = New System.Drawing.Point(118, 215)
        Me.CBSediINPS.Name = "CBSediINPS"
        Me.CBSediINPS.Size = New System.Drawing.Size(263, 23)
        Me.CBSediINPS.TabIndex = 153
        Me.CBSediINPS.Tooltip = Nothing
        Me.CBSediINPS.TooltipIntestazione = Nothing
        Me.CBSediINPS.Valore = Nothing
        '
        'CHEscludiDaMediaOcc
        '
        Me.CHEscludiDaMediaOcc.CheckBoxText = "Escludi da calcolo media occupazionale"
        Me.CHEscludiDaMediaOcc.Checked = False
        Me.CHEscludiDaMediaOcc.DataMember = ""
        Me.CHEscludiDaMediaOcc.DataSourceIndex = 1
        Me.CHEscludiDaMediaOcc.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHEscludiDaMediaOcc.Location = New System.Drawing.Point(328, 63)
        Me.CHEscludiDaMediaOcc.Name = "CHEscludiDaMediaOcc"
        Me.CHEscludiDaMediaOcc.Size = New System.Drawing.Size(250, 20)
        Me.CHEscludiDaMediaOcc.TabIndex = 152
        Me.CHEscludiDaMediaOcc.Tooltip = Nothing
        Me.CHEscludiDaMediaOcc.TooltipIntestazione = Nothing
        '
        'TXCoau
        '
        Me.TXCoau.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXCoau.DataMember = "Coau"
        Me.TXCoau.DataSource = Nothing
        Me.TXCoau.DataSourceIndex = 0
        Me.TXCoau.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXCoau.Location = New System.Drawing.Point(118, 151)
        Me.TXCoau.MaxLength = 0
        Me.TXCoau.Name = "TXCoau"
        Me.TXCoau.Size = New System.Drawing.Size(150, 23)
        Me.TXCoau.TabIndex = 150
        Me.TXCoau.Tag = Nothing
        Me.TXCoau.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXCoau.TooltipIntestazione = Nothing
        Me.TXCoau.TooltipTesto = Nothing
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(7, 154)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(110, 15)
        Me.Label52.TabIndex = 151
        Me.Label52.Text = "Cod. autorizzazione"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(8, 126)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 15)
        Me.Label51.TabIndex = 149
        Me.Label51.Text = "CSC"
        '
        'TNCsc1
        '
        Me.TNCsc1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNCsc1.DataMember = "Csc1"
        Me.TNCsc1.DataSource = Nothing
        Me.TNCsc1.DataSourceIndex = 0
        Me.TNCsc1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNCsc1.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNCsc1.Location = New System.Drawing.Point(118, 122)
        Me.TNCsc1.MaxLength = 32767
        Me.TNCsc1.Name = "TNCsc1"
        Me.TNCsc1.Size = New System.Drawing.Size(76, 23)
        Me.TNCsc1.TabIndex = 148
        Me.TNCsc1.Tag = Nothing
        Me.TNCsc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNCsc1.TooltipIntestazione = Nothing
        Me.TNCsc1.TooltipTesto = Nothing
        '
        'TXFila
        '
        Me.TXFila.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXFila.DataMember = "Fila"
        Me.TXFila.DataSource = Nothing
        Me.TXFila.DataSourceIndex = 0
        Me.TXFila.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXFila.Location = New System.Drawing.Point(118, 93)
        Me.TXFila.MaxLength = 0
        Me.TXFila.Name = "TXFila"
        Me.TXFila.Size = New System.Drawing.Size(263, 23)
        Me.TXFila.TabIndex = 146
        Me.TXFila.Tag = Nothing
        Me.TXFila.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXFila.TooltipIntestazione = Nothing
        Me.TXFila.TooltipTesto = Nothing
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(7, 96)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(82, 15)
        Me.Label50.TabIndex = 147
        Me.Label50.Text = "Filiale Azienda"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 68)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(57, 15)
        Me.Label49.TabIndex = 145
        Me.Label49.Text = "Matricola"
        '
        'TNMain
        '
        Me.TNMain.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNMain.DataMember = "Main"
        Me.TNMain.DataSource = Nothing
        Me.TNMain.DataSourceIndex = 0
        Me.TNMain.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNMain.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNMain.Location = New System.Drawing.Point(118, 64)
        Me.TNMain.MaxLength = 32767
        Me.TNMain.Name = "TNMain"
        Me.TNMain.Size = New System.Drawing.Size(106, 23)
        Me.TNMain.TabIndex = 144
        Me.TNMain.Tag = Nothing
        Me.TNMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TNMain.TooltipIntestazione = Nothing
        Me.TNMain.TooltipTesto = Nothing
        '
        'TXTiat
        '
        Me.TXTiat.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXTiat.DataMember = "Tiat"
        Me.TXTiat.DataSource = Nothing
        Me.TXTiat.DataSourceIndex = 0
        Me.TXTiat.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXTiat.Location = New System.Drawing.Point(118, 35)
        Me.TXTiat.MaxLength = 0
        Me.TXTiat.Name = "TXTiat"
        Me.TXTiat.Size = New System.Drawing.Size(460, 23)
        Me.TXTiat.TabIndex = 39
        Me.TXTiat.Tag = Nothing
        Me.TXTiat.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXTiat.TooltipIntestazione = Nothing
        Me.TXTiat.TooltipTesto = Nothing
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(7, 38)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(70, 15)
        Me.Label48.TabIndex = 40
        Me.Label48.Text = "Tipo attività"
        '
        'TXNagi
        '
        Me.TXNagi.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXNagi.DataMember = "Nagi"
        Me.TXNagi.DataSource = Nothing
        Me.TXNagi.DataSourceIndex = 0
        Me.TXNagi.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXNagi.Location = New System.Drawing.Point(118, 6)
        Me.TXNagi.MaxLength = 0
        Me.TXNagi.Name = "TXNagi"
        Me.TXNagi.Size = New System.Drawing.Size(125, 23)
        Me.TXNagi.TabIndex = 37
        Me.TXNagi.Tag = Nothing
        Me.TXNagi.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXNagi.TooltipIntestazione = Nothing
        Me.TXNagi.TooltipTesto = Nothing
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(7, 9)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(92, 15)
        Me.Label47.TabIndex = 38
        Me.Label47.Text = "Natura giuridica"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.TNInpd)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.LineaControl6)
        Me.TabPage4.Controls.Add(Me.CHo9)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.EMs74)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.TXChpe)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.TXNupr)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.TXs40)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.TNs16)
        Me.TabPage4.Controls.Add(Me.TXCsen)
        Me.TabPage4.Controls.Add(Me.Label57)
        Me.TabPage4.Controls.Add(Me.TXFoso)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.Label55)
        Me.TabPage4.Controls.Add(Me.TNCaim)
        Me.TabPage4.Controls.Add(Me.Label54)
        Me.TabPage4.Controls.Add(Me.TNMaen)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1089, 639)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Altri Enti"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(8, 299)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(57, 15)
        Me.Label65.TabIndex = 170
        Me.Label65.Text = "Matricola"
        '
        'TNInpd
        '
        Me.TNInpd.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNInpd.DataMember = ""
        Me.TNInpd.DataSource = Nothing
        Me.TNInpd.DataSourceIndex = 0
        Me.TNInpd.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNInpd.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNInpd.Location = New System.Drawing.Point(118, 295)
        Me.TNInpd.MaxLength = 32767
        Me.TNInpd.Name = "TNInpd"
        Me.TNInpd.Size = New System.Drawing.Size(155, 23)
        Me.TNInpd.TabIndex = 169
        Me.TNInpd.Tag = Nothing
        Me.TNInpd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TNInpd.TooltipIntestazione = Nothing
        Me.TNInpd.TooltipTesto = Nothing
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.Location = New System.Drawing.Point(8, 267)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(242, 15)
        Me.Label64.TabIndex = 168
        Me.Label64.Text = "INPDAI (solo per anno antecedenti il 2003)"
        '
        'LineaControl6
        '
        Me.LineaControl6.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl6.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl6.Location = New System.Drawing.Point(8, 253)
        Me.LineaControl6.Name = "LineaControl6"
        Me.LineaControl6.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl6.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl6.SpessoreLinea = 1
        Me.LineaControl6.TabIndex = 167
        Me.LineaControl6.Text = "LineaControl6"
        '
        'CHo9
        '
        Me.CHo9.CheckBoxText = "L'azienda esegue il collocamento UNILAV in proprio"
        Me.CHo9.Checked = False
        Me.CHo9.DataMember = ""
        Me.CHo9.DataSourceIndex = 0
        Me.CHo9.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHo9.Location = New System.Drawing.Point(118, 227)
        Me.CHo9.Name = "CHo9"
        Me.CHo9.Size = New System.Drawing.Size(319, 20)
        Me.CHo9.TabIndex = 166
        Me.CHo9.Tooltip = Nothing
        Me.CHo9.TooltipIntestazione = Nothing
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(349, 132)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(147, 15)
        Me.Label63.TabIndex = 165
        Me.Label63.Text = "Indirizzo e-mail per UniLav"
        '
        'EMs74
        '
        Me.EMs74.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.EMs74.DataMember = ""
        Me.EMs74.DataSource = Nothing
        Me.EMs74.DataSourceIndex = 1
        Me.EMs74.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.EMs74.Location = New System.Drawing.Point(502, 128)
        Me.EMs74.MaxLength = 50
        Me.EMs74.Name = "EMs74"
        Me.EMs74.Size = New System.Drawing.Size(278, 23)
        Me.EMs74.TabIndex = 164
        Me.EMs74.Tag = Nothing
        Me.EMs74.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.EMs74.TooltipIntestazione = Nothing
        Me.EMs74.TooltipTesto = Nothing
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(580, 45)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(158, 15)
        Me.Label62.TabIndex = 163
        Me.Label62.Text = "(esportazione collocamento)"
        '
        'TXChpe
        '
        Me.TXChpe.AccessibleDescription = ""
        Me.TXChpe.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXChpe.DataMember = ""
        Me.TXChpe.DataSource = Nothing
        Me.TXChpe.DataSourceIndex = 0
        Me.TXChpe.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXChpe.Location = New System.Drawing.Point(502, 99)
        Me.TXChpe.MaxLength = 0
        Me.TXChpe.Name = "TXChpe"
        Me.TXChpe.Size = New System.Drawing.Size(278, 23)
        Me.TXChpe.TabIndex = 161
        Me.TXChpe.Tag = Nothing
        Me.TXChpe.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXChpe.TooltipIntestazione = Nothing
        Me.TXChpe.TooltipTesto = Nothing
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(380, 103)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(116, 15)
        Me.Label61.TabIndex = 162
        Me.Label61.Text = "Centro per l'impiego"
        '
        'TXNupr
        '
        Me.TXNupr.AccessibleDescription = ""
        Me.TXNupr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXNupr.DataMember = ""
        Me.TXNupr.DataSource = Nothing
        Me.TXNupr.DataSourceIndex = 0
        Me.TXNupr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXNupr.Location = New System.Drawing.Point(502, 41)
        Me.TXNupr.MaxLength = 0
        Me.TXNupr.Name = "TXNupr"
        Me.TXNupr.Size = New System.Drawing.Size(72, 23)
        Me.TXNupr.TabIndex = 159
        Me.TXNupr.Tag = Nothing
        Me.TXNupr.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXNupr.TooltipIntestazione = Nothing
        Me.TXNupr.TooltipTesto = Nothing
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(418, 45)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(78, 15)
    End Sub
End Class
