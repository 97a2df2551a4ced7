Partial Class frmAnagraficaEroganti
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
      Me.TNs30.TooltipIntestazione = Nothing
      Me.TNs30.TooltipTesto = Nothing
      Me.Label196.AutoSize = True
      Me.Label196.Location = New System.Drawing.Point(27, 189)
      Me.Label196.Name = "Label196"
      Me.Label196.Size = New System.Drawing.Size(156, 15)
      Me.Label196.TabIndex = 197
      Me.Label196.Text = "Decimali compenso unitario"
      Me.TNs29.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
      Me.TNs29.DataMember = "s29"
      Me.TNs29.DataSource = Nothing
      Me.TNs29.DataSourceIndex = 0
      Me.TNs29.Font = New System.Drawing.Font("Arial", 9.0!)
      Me.TNs29.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
      Me.TNs29.Location = New System.Drawing.Point(189, 189)
      Me.TNs29.MaxLength = 32767
      Me.TNs29.Name = "TNs29"
      Me.TNs29.Size = New System.Drawing.Size(32, 23)
      Me.TNs29.TabIndex = 196
      Me.TNs29.Tag = Nothing
      Me.TNs29.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
      Me.TNs29.TooltipIntestazione = Nothing
      Me.TNs29.TooltipTesto = Nothing
      Me.Label195.AutoSize = True
      Me.Label195.Location = New System.Drawing.Point(71, 160)
      Me.Label195.Name = "Label195"
      Me.Label195.Size = New System.Drawing.Size(112, 15)
      Me.Label195.TabIndex = 195
      Me.Label195.Text = "Decimali Voci tipo R"
      Me.TNs28.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
      Me.TNs28.DataMember = "s28"
      Me.TNs28.DataSource = Nothing
      Me.TNs28.DataSourceIndex = 0
      Me.TNs28.Font = New System.Drawing.Font("Arial", 9.0!)
      Me.TNs28.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
      Me.TNs28.Location = New System.Drawing.Point(189, 160)
      Me.TNs28.MaxLength = 32767
      Me.TNs28.Name = "TNs28"
      Me.TNs28.Size = New System.Drawing.Size(32, 23)
      Me.TNs28.TabIndex = 194
      Me.TNs28.Tag = Nothing
      Me.TNs28.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
      Me.TNs28.TooltipIntestazione = Nothing
      Me.TNs28.TooltipTesto = Nothing
      Me.TXCDP17.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TXCDP17.DataMember = "CDP17"
      Me.TXCDP17.DataSource = Nothing
      Me.TXCDP17.DataSourceIndex = 0
      Me.TXCDP17.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.TXCDP17.Location = New System.Drawing.Point(561, 102)
      Me.TXCDP17.MaxLength = 40
      Me.TXCDP17.Name = "TXCDP17"
      Me.TXCDP17.Size = New System.Drawing.Size(219, 23)
      Me.TXCDP17.TabIndex = 192
      Me.TXCDP17.Tag = Nothing
      Me.TXCDP17.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
      Me.TXCDP17.TooltipIntestazione = Nothing
      Me.TXCDP17.TooltipTesto = Nothing
      Me.Label194.AutoSize = True
      Me.Label194.Location = New System.Drawing.Point(494, 102)
      Me.Label194.Name = "Label194"
      Me.Label194.Size = New System.Drawing.Size(61, 15)
      Me.Label194.TabIndex = 193
      Me.Label194.Text = "Campo 17"
      Me.TXCDP16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TXCDP16.DataMember = "CDP16"
      Me.TXCDP16.DataSource = Nothing
      Me.TXCDP16.DataSourceIndex = 0
      Me.TXCDP16.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.TXCDP16.Location = New System.Drawing.Point(561, 73)
      Me.TXCDP16.MaxLength = 40
      Me.TXCDP16.Name = "TXCDP16"
      Me.TXCDP16.Size = New System.Drawing.Size(219, 23)
      Me.TXCDP16.TabIndex = 190
      Me.TXCDP16.Tag = Nothing
      Me.TXCDP16.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
      Me.TXCDP16.TooltipIntestazione = Nothing
      Me.TXCDP16.TooltipTesto = Nothing
      Me.Label193.AutoSize = True
      Me.Label193.Location = New System.Drawing.Point(494, 73)
      Me.Label193.Name = "Label193"
      Me.Label193.Size = New System.Drawing.Size(61, 15)
      Me.Label193.TabIndex = 191
      Me.Label193.Text = "Campo 16"
      Me.Label192.AutoSize = True
      Me.Label192.Location = New System.Drawing.Point(624, 17)
      Me.Label192.Name = "Label192"
      Me.Label192.Size = New System.Drawing.Size(85, 15)
      Me.Label192.TabIndex = 189
      Me.Label192.Text = "Testi descrittivi"
      Me.TXCDP15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TXCDP15.DataMember = "CDP15"
      Me.TXCDP15.DataSource = Nothing
      Me.TXCDP15.DataSourceIndex = 0
      Me.TXCDP15.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.TXCDP15.Location = New System.Drawing.Point(561, 44)
      Me.TXCDP15.MaxLength = 40
      Me.TXCDP15.Name = "TXCDP15"
      Me.TXCDP15.Size = New System.Drawing.Size(219, 23)
      Me.TXCDP15.TabIndex = 187
      Me.TXCDP15.Tag = Nothing
      Me.TXCDP15.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
      Me.TXCDP15.TooltipIntestazione = Nothing
      Me.TXCDP15.TooltipTesto = Nothing
      Me.Label191.AutoSize = True
      Me.Label191.Location = New System.Drawing.Point(494, 44)
      Me.Label191.Name = "Label191"
      Me.Label191.Size = New System.Drawing.Size(61, 15)
      Me.Label191.TabIndex = 188
      Me.Label191.Text = "Campo 15"
      Me.Label190.AutoSize = True
      Me.Label190.Location = New System.Drawing.Point(367, 102)
      Me.Label190.Name = "Label190"
      Me.Label190.Size = New System.Drawing.Size(61, 15)
      Me.Label190.TabIndex = 186
      Me.Label190.Text = "Campo 18"
      Me.Label189.AutoSize = True
      Me.Label189.Location = New System.Drawing.Point(367, 73)
      Me.Label189.Name = "Label189"
      Me.Label189.Size = New System.Drawing.Size(61, 15)
      Me.Label189.TabIndex = 184
      Me.Label189.Text = "Campo 14"
      Me.Label188.AutoSize = True
      Me.Label188.Location = New System.Drawing.Point(367, 44)
      Me.Label188.Name = "Label188"
      Me.Label188.Size = New System.Drawing.Size(61, 15)
      Me.Label188.TabIndex = 182
      Me.Label188.Text = "Campo 13"
      Me.Label187.AutoSize = True
      Me.Label187.Location = New System.Drawing.Point(249, 131)
      Me.Label187.Name = "Label187"
      Me.Label187.Size = New System.Drawing.Size(61, 15)
      Me.Label187.TabIndex = 180
      Me.Label187.Text = "Campo 12"
      Me.Label186.AutoSize = True
      Me.Label186.Location = New System.Drawing.Point(249, 102)
      Me.Label186.Name = "Label186"
      Me.Label186.Size = New System.Drawing.Size(61, 15)
      Me.Label186.TabIndex = 178
      Me.Label186.Text = "Campo 11"
      Me.Label185.AutoSize = True
      Me.Label185.Location = New System.Drawing.Point(249, 73)
      Me.Label185.Name = "Label185"
      Me.Label185.Size = New System.Drawing.Size(61, 15)
      Me.Label185.TabIndex = 176
      Me.Label185.Text = "Campo 10"
      Me.Label184.AutoSize = True
      Me.Label184.Location = New System.Drawing.Point(249, 44)
      Me.Label184.Name = "Label184"
      Me.Label184.Size = New System.Drawing.Size(55, 15)
      Me.Label184.TabIndex = 174
      Me.Label184.Text = "Campo 9"
      Me.Label183.AutoSize = True
      Me.Label183.Location = New System.Drawing.Point(128, 131)
      Me.Label183.Name = "Label183"
      Me.Label183.Size = New System.Drawing.Size(55, 15)
      Me.Label183.TabIndex = 172
      Me.Label183.Text = "Campo 8"
      Me.Label182.AutoSize = True
      Me.Label182.Location = New System.Drawing.Point(128, 102)
      Me.Label182.Name = "Label182"
      Me.Label182.Size = New System.Drawing.Size(55, 15)
      Me.Label182.TabIndex = 170
      Me.Label182.Text = "Campo 7"
      Me.Label181.AutoSize = True
      Me.Label181.Location = New System.Drawing.Point(128, 73)
      Me.Label181.Name = "Label181"
      Me.Label181.Size = New System.Drawing.Size(55, 15)
      Me.Label181.TabIndex = 168
      Me.Label181.Text = "Campo 6"
      Me.Label180.AutoSize = True
      Me.Label180.Location = New System.Drawing.Point(128, 44)
      Me.Label180.Name = "Label180"
      Me.Label180.Size = New System.Drawing.Size(55, 15)
      Me.Label180.TabIndex = 166
      Me.Label180.Text = "Campo 5"
      Me.Label179.AutoSize = True
      Me.Label179.Location = New System.Drawing.Point(12, 131)
      Me.Label179.Name = "Label179"
      Me.Label179.Size = New System.Drawing.Size(55, 15)
      Me.Label179.TabIndex = 164
      Me.Label179.Text = "Campo 4"
      Me.Label178.AutoSize = True
      Me.Label178.Location = New System.Drawing.Point(12, 102)
      Me.Label178.Name = "Label178"
      Me.Label178.Size = New System.Drawing.Size(55, 15)
      Me.Label178.TabIndex = 162
      Me.Label178.Text = "Campo 3"
      Me.Label177.AutoSize = True
      Me.Label177.Location = New System.Drawing.Point(12, 73)
      Me.Label177.Name = "Label177"
      Me.Label177.Size = New System.Drawing.Size(55, 15)
      Me.Label177.TabIndex = 160
      Me.Label177.Text = "Campo 2"
      Me.Label176.AutoSize = True
      Me.Label176.Location = New System.Drawing.Point(12, 44)
      Me.Label176.Name = "Label176"
      Me.Label176.Size = New System.Drawing.Size(55, 15)
      Me.Label176.TabIndex = 158
      Me.Label176.Text = "Campo 1"
      Me.Label175.AutoSize = True
      Me.Label175.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label175.ForeColor = System.Drawing.Color.Blue
      Me.Label175.Location = New System.Drawing.Point(8, 17)
      Me.Label175.Name = "Label175"
      Me.Label175.Size = New System.Drawing.Size(380, 15)
      Me.Label175.TabIndex = 156
      Me.Label175.Text = "PERSONALIZZAZIONE CEDOLINO E FOGLIO PAGA LIBRO UNICO"
      Me.TabPage10.Controls.Add(Me.GroupBox3)
      Me.TabPage10.Controls.Add(Me.GBTracciati)
      Me.TabPage10.Location = New System.Drawing.Point(4, 24)
      Me.TabPage10.Name = "TabPage10"
      Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
      Me.TabPage10.Size = New System.Drawing.Size(1089, 639)
      Me.TabPage10.TabIndex = 9
      Me.TabPage10.Text = "Tracciati"
      Me.TabPage10.UseVisualStyleBackColor = True
      Me.GroupBox3.Controls.Add(Me.CBn20)
      Me.GroupBox3.Controls.Add(Me.CBn19)
      Me.GroupBox3.Controls.Add(Me.Label223)
      Me.GroupBox3.Controls.Add(Me.Label222)
      Me.GroupBox3.Controls.Add(Me.CHo13)
      Me.GroupBox3.Controls.Add(Me.Label221)
      Me.GroupBox3.Controls.Add(Me.NDn18)
      Me.GroupBox3.Controls.Add(Me.Label220)
      Me.GroupBox3.Controls.Add(Me.NDn17)
      Me.GroupBox3.Controls.Add(Me.CHo7)
      Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic)
      Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
      Me.GroupBox3.Location = New System.Drawing.Point(318, 6)
      Me.GroupBox3.Name = "GroupBox3"
      Me.GroupBox3.Size = New System.Drawing.Size(495, 252)
      Me.GroupBox3.TabIndex = 1
      Me.GroupBox3.TabStop = False
      Me.GroupBox3.Text = "Operazioni speciali ENPALS"
      Me.CBn20.DataMember = "n20"
      Me.CBn20.DataSource = Nothing
      Me.CBn20.DataSourceIndex = 0
      Me.CBn20.Descrizione = Nothing
      Me.CBn20.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.CBn20.ItemsDataSource = Nothing
      Me.CBn20.Location = New System.Drawing.Point(164, 146)
      Me.CBn20.Name = "CBn20"
      Me.CBn20.Size = New System.Drawing.Size(325, 23)
      Me.CBn20.TabIndex = 243
      Me.CBn20.Tooltip = Nothing
      Me.CBn20.Valore = Nothing
      Me.CBn19.DataMember = "n19"
      Me.CBn19.DataSource = Nothing
      Me.CBn19.DataSourceIndex = 0
      Me.CBn19.Descrizione = Nothing
      Me.CBn19.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.CBn19.ItemsDataSource = Nothing
      Me.CBn19.Location = New System.Drawing.Point(164, 116)
      Me.CBn19.Name = "CBn19"
      Me.CBn19.Size = New System.Drawing.Size(325, 23)
      Me.CBn19.TabIndex = 242
      Me.CBn19.Tooltip = Nothing
      Me.CBn19.TooltipIntestazione = Nothing
      Me.CBn19.Valore = Nothing
      Me.Label223.Font = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.Label223.ForeColor = System.Drawing.Color.Black
      Me.Label223.Location = New System.Drawing.Point(6, 146)
      Me.Label223.Name = "Label223"
      Me.Label223.Size = New System.Drawing.Size(152, 44)
      Me.Label223.TabIndex = 241
      Me.Label223.Text = "Presenza lavoratori a prestazione"
      Me.Label222.AutoSize = True
      Me.Label222.Font = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.Label222.ForeColor = System.Drawing.Color.Black
      Me.Label222.Location = New System.Drawing.Point(6, 116)
      Me.Label222.Name = "Label222"
      Me.Label222.Size = New System.Drawing.Size(152, 15)
      Me.Label222.TabIndex = 240
      Me.Label222.Text = "Causale orario straordinario"
      Me.CHo13.CheckBoxText = "Usa causale presenza generica"
      Me.CHo13.Checked = False
      Me.CHo13.DataMember = "o13"
      Me.CHo13.DataSourceIndex = 0
      Me.CHo13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.CHo13.ForeColor = System.Drawing.Color.Black
      Me.CHo13.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.CHo13.Location = New System.Drawing.Point(6, 193)
      Me.CHo13.Name = "CHo13"
      Me.CHo13.Size = New System.Drawing.Size(289, 20)
      Me.CHo13.TabIndex = 239
      Me.CHo13.Tooltip = Nothing
      Me.CHo13.TooltipIntestazione = Nothing
      Me.Label221.AutoSize = True
      Me.Label221.Font = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.Label221.ForeColor = System.Drawing.Color.Black
      Me.Label221.Location = New System.Drawing.Point(6, 80)
      Me.Label221.Name = "Label221"
      Me.Label221.Size = New System.Drawing.Size(214, 15)
      Me.Label221.TabIndex = 238
      Me.Label221.Text = "Valore in importazione ore straordinarie"
      Me.NDn18.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
      Me.NDn18.DataMember = "n18"
      Me.NDn18.DataSource = Nothing
      Me.NDn18.DataSourceIndex = 0
      Me.NDn18.Font = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.NDn18.ForeColor = System.Drawing.Color.Black
      Me.NDn18.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.NDn18.Location = New System.Drawing.Point(236, 75)
      Me.NDn18.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
      Me.NDn18.MaxLength = 32767
      Me.NDn18.Name = "NDn18"
      Me.NDn18.NumDecimali = 2
      Me.NDn18.Size = New System.Drawing.Size(59, 23)
      Me.NDn18.TabIndex = 237
      Me.NDn18.Tag = Nothing
      Me.NDn18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      Me.NDn18.TooltipIntestazione = Nothing
      Me.NDn18.TooltipTesto = Nothing
      Me.Label220.AutoSize = True
      Me.Label220.Font = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.Label220.ForeColor = System.Drawing.Color.Black
      Me.Label220.Location = New System.Drawing.Point(6, 54)
      Me.Label220.Name = "Label220"
      Me.Label220.Size = New System.Drawing.Size(195, 15)
      Me.Label220.TabIndex = 236
      Me.Label220.Text = "Valore in importazione ore ordinarie"
      Me.NDn17.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
      Me.NDn17.DataMember = "n17"
      Me.NDn17.DataSource = Nothing
      Me.NDn17.DataSourceIndex = 0
      Me.NDn17.Font = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.NDn17.ForeColor = System.Drawing.Color.Black
      Me.NDn17.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.NDn17.Location = New System.Drawing.Point(236, 49)
      Me.NDn17.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
      Me.NDn17.MaxLength = 32767
      Me.NDn17.Name = "NDn17"
      Me.NDn17.NumDecimali = 2
      Me.NDn17.Size = New System.Drawing.Size(59, 23)
      Me.NDn17.TabIndex = 235
      Me.NDn17.Tag = Nothing
      Me.NDn17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      Me.NDn17.TooltipIntestazione = Nothing
      Me.NDn17.TooltipTesto = Nothing
      Me.CHo7.CheckBoxText = "Contratto radio e televisioni private"
      Me.CHo7.Checked = False
      Me.CHo7.DataMember = "o7"
      Me.CHo7.DataSourceIndex = 0
      Me.CHo7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.CHo7.ForeColor = System.Drawing.Color.Black
      Me.CHo7.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.CHo7.Location = New System.Drawing.Point(6, 23)
      Me.CHo7.Name = "CHo7"
      Me.CHo7.Size = New System.Drawing.Size(289, 20)
      Me.CHo7.TabIndex = 234
      Me.CHo7.Tooltip = Nothing
      Me.CHo7.TooltipIntestazione = Nothing
      Me.GBTracciati.Controls.Add(Me.GBParametriAssenze)
      Me.GBTracciati.Controls.Add(Me.CHUsaCodExtDip)
      Me.GBTracciati.Controls.Add(Me.CBTipoTracciato)
      Me.GBTracciati.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic)
      Me.GBTracciati.ForeColor = System.Drawing.Color.Blue
      Me.GBTracciati.Location = New System.Drawing.Point(8, 6)
      Me.GBTracciati.Name = "GBTracciati"
      Me.GBTracciati.Size = New System.Drawing.Size(292, 357)
      Me.GBTracciati.TabIndex = 0
      Me.GBTracciati.TabStop = False
      Me.GBTracciati.Text = "Tracciato di importazione da file esterno"
      Me.GBParametriAssenze.Controls.Add(Me.NIAssenzeRigaIntestazione)
      Me.GBParametriAssenze.Controls.Add(Me.TXAssenzeCol7)
      Me.GBParametriAssenze.Controls.Add(Me.Label219)
      Me.GBParametriAssenze.Controls.Add(Me.TXAssenzeCol6)
      Me.GBParametriAssenze.Controls.Add(Me.Label218)
      Me.GBParametriAssenze.Controls.Add(Me.TXAssenzeCol5)
      Me.GBParametriAssenze.Controls.Add(Me.Label217)
      Me.GBParametriAssenze.Controls.Add(Me.TXAssenzeCol4)
      Me.GBParametriAssenze.Controls.Add(Me.Label216)
      Me.GBParametriAssenze.Controls.Add(Me.TXAssenzeCol3)
      Me.GBParametriAssenze.Controls.Add(Me.Label215)
      Me.GBParametriAssenze.Controls.Add(Me.TXAssenzeCol2)
      Me.GBParametriAssenze.Controls.Add(Me.Label214)
      Me.GBParametriAssenze.Controls.Add(Me.TXAssenzeCol1)
      Me.GBParametriAssenze.Controls.Add(Me.Label105)
      Me.GBParametriAssenze.Controls.Add(Me.Label90)
      Me.GBParametriAssenze.Controls.Add(Me.Label89)
      Me.GBParametriAssenze.Font = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.GBParametriAssenze.ForeColor = System.Drawing.Color.Black
      Me.GBParametriAssenze.Location = New System.Drawing.Point(6, 75)
      Me.GBParametriAssenze.Name = "GBParametriAssenze"
      Me.GBParametriAssenze.Size = New System.Drawing.Size(281, 275)
      Me.GBParametriAssenze.TabIndex = 234
      Me.GBParametriAssenze.TabStop = False
      Me.GBParametriAssenze.Text = "Parametri file Excel Assenze/Ticket"
      Me.GBParametriAssenze.Visible = False
      Me.NIAssenzeRigaIntestazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
      Me.NIAssenzeRigaIntestazione.DataMember = "AssenzeRigaIntestazione"
      Me.NIAssenzeRigaIntestazione.DataSource = Nothing
      Me.NIAssenzeRigaIntestazione.DataSourceIndex = 1
      Me.NIAssenzeRigaIntestazione.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.NIAssenzeRigaIntestazione.Location = New System.Drawing.Point(215, 24)
      Me.NIAssenzeRigaIntestazione.MaxLength = 32767
      Me.NIAssenzeRigaIntestazione.Name = "NIAssenzeRigaIntestazione"
      Me.NIAssenzeRigaIntestazione.Size = New System.Drawing.Size(60, 23)
      Me.NIAssenzeRigaIntestazione.TabIndex = 255
      Me.NIAssenzeRigaIntestazione.Tag = Nothing
      Me.NIAssenzeRigaIntestazione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      Me.NIAssenzeRigaIntestazione.TooltipIntestazione = Nothing
      Me.NIAssenzeRigaIntestazione.TooltipTesto = Nothing
      Me.TXAssenzeCol7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TXAssenzeCol7.DataMember = "AssenzeCol7"
      Me.TXAssenzeCol7.DataSource = Nothing
      Me.TXAssenzeCol7.DataSourceIndex = 1
      Me.TXAssenzeCol7.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.TXAssenzeCol7.Location = New System.Drawing.Point(215, 241)
      Me.TXAssenzeCol7.MaxLength = 40
      Me.TXAssenzeCol7.Name = "TXAssenzeCol7"
      Me.TXAssenzeCol7.Size = New System.Drawing.Size(60, 23)
      Me.TXAssenzeCol7.TabIndex = 165
      Me.TXAssenzeCol7.Tag = Nothing
      Me.TXAssenzeCol7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      Me.TXAssenzeCol7.TooltipIntestazione = Nothing
      Me.TXAssenzeCol7.TooltipTesto = Nothing
      Me.Label219.AutoSize = True
      Me.Label219.Location = New System.Drawing.Point(6, 245)
      Me.Label219.Name = "Label219"
      Me.Label219.Size = New System.Drawing.Size(176, 15)
      Me.Label219.TabIndex = 166
      Me.Label219.Text = "Non decrementare ore ordinarie"
      Me.TXAssenzeCol6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TXAssenzeCol6.DataMember = "AssenzeCol6"
      Me.TXAssenzeCol6.DataSource = Nothing
      Me.TXAssenzeCol6.DataSourceIndex = 1
      Me.TXAssenzeCol6.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.TXAssenzeCol6.Location = New System.Drawing.Point(215, 212)
      Me.TXAssenzeCol6.MaxLength = 40
      Me.TXAssenzeCol6.Name = "TXAssenzeCol6"
      Me.TXAssenzeCol6.Size = New System.Drawing.Size(60, 23)
      Me.TXAssenzeCol6.TabIndex = 163
      Me.TXAssenzeCol6.Tag = Nothing
      Me.TXAssenzeCol6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      Me.TXAssenzeCol6.TooltipIntestazione = Nothing
      Me.TXAssenzeCol6.TooltipTesto = Nothing
      Me.Label218.AutoSize = True
      Me.Label218.Location = New System.Drawing.Point(6, 216)
      Me.Label218.Name = "Label218"
      Me.Label218.Size = New System.Drawing.Size(127, 15)
      Me.Label218.TabIndex = 164
      Me.Label218.Text = "Valore (ore o giorni) (*)"
      Me.TXAssenzeCol5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TXAssenzeCol5.DataMember = "AssenzeCol5"
      Me.TXAssenzeCol5.DataSource = Nothing
      Me.TXAssenzeCol5.DataSourceIndex = 1
      Me.TXAssenzeCol5.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.TXAssenzeCol5.Location = New System.Drawing.Point(215, 183)
      Me.TXAssenzeCol5.MaxLength = 40
      Me.TXAssenzeCol5.Name = "TXAssenzeCol5"
      Me.TXAssenzeCol5.Size = New System.Drawing.Size(60, 23)
      Me.TXAssenzeCol5.TabIndex = 161
      Me.TXAssenzeCol5.Tag = Nothing
      Me.TXAssenzeCol5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      Me.TXAssenzeCol5.TooltipIntestazione = Nothing
      Me.TXAssenzeCol5.TooltipTesto = Nothing
      Me.Label217.AutoSize = True
      Me.Label217.Location = New System.Drawing.Point(6, 187)
      Me.Label217.Name = "Label217"
      Me.Label217.Size = New System.Drawing.Size(96, 15)
      Me.Label217.TabIndex = 162
      Me.Label217.Text = "PUC per malattia"
      Me.TXAssenzeCol4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TXAssenzeCol4.DataMember = "AssenzeCol4"
      Me.TXAssenzeCol4.DataSource = Nothing
      Me.TXAssenzeCol4.DataSourceIndex = 1
      Me.TXAssenzeCol4.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.TXAssenzeCol4.Location = New System.Drawing.Point(215, 154)
      Me.TXAssenzeCol4.MaxLength = 40
      Me.TXAssenzeCol4.Name = "TXAssenzeCol4"
      Me.TXAssenzeCol4.Size = New System.Drawing.Size(60, 23)
      Me.TXAssenzeCol4.TabIndex = 159
      Me.TXAssenzeCol4.Tag = Nothing
      Me.TXAssenzeCol4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      Me.TXAssenzeCol4.TooltipIntestazione = Nothing
      Me.TXAssenzeCol4.TooltipTesto = Nothing
      Me.Label216.AutoSize = True
      Me.Label216.Location = New System.Drawing.Point(6, 158)
      Me.Label216.Name = "Label216"
      Me.Label216.Size = New System.Drawing.Size(136, 15)
      Me.Label216.TabIndex = 160
      Me.Label216.Text = "Identificativo Causale (*)"
      Me.TXAssenzeCol3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TXAssenzeCol3.DataMember = "AssenzeCol3"
      Me.TXAssenzeCol3.DataSource = Nothing
      Me.TXAssenzeCol3.DataSourceIndex = 1
      Me.TXAssenzeCol3.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.TXAssenzeCol3.Location = New System.Drawing.Point(215, 125)
      Me.TXAssenzeCol3.MaxLength = 40
      Me.TXAssenzeCol3.Name = "TXAssenzeCol3"
      Me.TXAssenzeCol3.Size = New System.Drawing.Size(60, 23)
      Me.TXAssenzeCol3.TabIndex = 157
      Me.TXAssenzeCol3.Tag = Nothing
      Me.TXAssenzeCol3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      Me.TXAssenzeCol3.TooltipIntestazione = Nothing
      Me.TXAssenzeCol3.TooltipTesto = Nothing
      Me.Label215.AutoSize = True
      Me.Label215.Location = New System.Drawing.Point(6, 129)
      Me.Label215.Name = "Label215"
      Me.Label215.Size = New System.Drawing.Size(120, 15)
      Me.Label215.TabIndex = 158
      Me.Label215.Text = "Data gg/mm/aaaa (*)"
      Me.TXAssenzeCol2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TXAssenzeCol2.DataMember = "AssenzeCol2"
      Me.TXAssenzeCol2.DataSource = Nothing
      Me.TXAssenzeCol2.DataSourceIndex = 1
      Me.TXAssenzeCol2.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.TXAssenzeCol2.Location = New System.Drawing.Point(215, 96)
      Me.TXAssenzeCol2.MaxLength = 40
      Me.TXAssenzeCol2.Name = "TXAssenzeCol2"
      Me.TXAssenzeCol2.Size = New System.Drawing.Size(60, 23)
      Me.TXAssenzeCol2.TabIndex = 155
      Me.TXAssenzeCol2.Tag = Nothing
      Me.TXAssenzeCol2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      Me.TXAssenzeCol2.TooltipIntestazione = Nothing
      Me.TXAssenzeCol2.TooltipTesto = Nothing
      Me.Label214.AutoSize = True
      Me.Label214.Location = New System.Drawing.Point(6, 100)
      Me.Label214.Name = "Label214"
      Me.Label214.Size = New System.Drawing.Size(154, 15)
      Me.Label214.TabIndex = 156
      Me.Label214.Text = "Identificativo percipiente (*)"
      Me.TXAssenzeCol1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TXAssenzeCol1.DataMember = "AssenzeCol1"
      Me.TXAssenzeCol1.DataSource = Nothing
      Me.TXAssenzeCol1.DataSourceIndex = 1
      Me.TXAssenzeCol1.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.TXAssenzeCol1.Location = New System.Drawing.Point(215, 67)
      Me.TXAssenzeCol1.MaxLength = 40
      Me.TXAssenzeCol1.Name = "TXAssenzeCol1"
      Me.TXAssenzeCol1.Size = New System.Drawing.Size(60, 23)
      Me.TXAssenzeCol1.TabIndex = 153
      Me.TXAssenzeCol1.Tag = Nothing
      Me.TXAssenzeCol1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      Me.TXAssenzeCol1.TooltipIntestazione = Nothing
      Me.TXAssenzeCol1.TooltipTesto = Nothing
      Me.Label105.AutoSize = True
      Me.Label105.Location = New System.Drawing.Point(6, 71)
      Me.Label105.Name = "Label105"
      Me.Label105.Size = New System.Drawing.Size(96, 15)
      Me.Label105.TabIndex = 154
      Me.Label105.Text = "Cognome Nome"
      Me.Label90.AutoSize = True
      Me.Label90.ForeColor = System.Drawing.Color.Blue
      Me.Label90.Location = New System.Drawing.Point(6, 50)
      Me.Label90.Name = "Label90"
      Me.Label90.Size = New System.Drawing.Size(106, 15)
      Me.Label90.TabIndex = 152
      Me.Label90.Text = "Posizione colonna:"
      Me.Label89.AutoSize = True
      Me.Label89.ForeColor = System.Drawing.Color.Black
      Me.Label89.Location = New System.Drawing.Point(6, 24)
      Me.Label89.Name = "Label89"
      Me.Label89.Size = New System.Drawing.Size(152, 15)
      Me.Label89.TabIndex = 151
      Me.Label89.Text = "Riga intestazioni di colonna"
      Me.CHUsaCodExtDip.CheckBoxText = "Usa codice esterno dipendente"
      Me.CHUsaCodExtDip.Checked = False
      Me.CHUsaCodExtDip.DataMember = "UsaCodExtDip"
      Me.CHUsaCodExtDip.DataSourceIndex = 1
      Me.CHUsaCodExtDip.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CHUsaCodExtDip.ForeColor = System.Drawing.Color.Black
      Me.CHUsaCodExtDip.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CHUsaCodExtDip.Location = New System.Drawing.Point(6, 49)
      Me.CHUsaCodExtDip.Name = "CHUsaCodExtDip"
      Me.CHUsaCodExtDip.Size = New System.Drawing.Size(289, 20)
      Me.CHUsaCodExtDip.TabIndex = 233
      Me.CHUsaCodExtDip.Tooltip = Nothing
      Me.CBTipoTracciato.DataMember = "n14"
      Me.CBTipoTracciato.DataSource = Nothing
      Me.CBTipoTracciato.DataSourceIndex = 0
      Me.CBTipoTracciato.Descrizione = Nothing
      Me.CBTipoTracciato.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.CBTipoTracciato.ItemsDataSource = Nothing
      Me.CBTipoTracciato.Location = New System.Drawing.Point(6, 20)
      Me.CBTipoTracciato.Name = "CBTipoTracciato"
      Me.CBTipoTracciato.Size = New System.Drawing.Size(281, 23)
      Me.CBTipoTracciato.TabIndex = 159
      Me.CBTipoTracciato.Tooltip = Nothing
      Me.CBTipoTracciato.TooltipIntestazione = Nothing
      Me.CBTipoTracciato.Valore = Nothing
      Me.Ucnd1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
      Me.Ucnd1.DataMember = "n17"
      Me.Ucnd1.DataSource = Nothing
      Me.Ucnd1.DataSourceIndex = 0
      Me.Ucnd1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.Ucnd1.ForeColor = System.Drawing.Color.Black
      Me.Ucnd1.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
      Me.Ucnd1.Location = New System.Drawing.Point(742, 154)
      Me.Ucnd1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
      Me.Ucnd1.MaxLength = 32767
      Me.Ucnd1.Name = "Ucnd1"
      Me.Ucnd1.NumDecimali = 2
      Me.Ucnd1.Size = New System.Drawing.Size(59, 23)
      Me.Ucnd1.TabIndex = 236
      Me.Ucnd1.Tag = Nothing
      Me.Ucnd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(1097, 722)
      Me.Controls.Add(Me.SSTab)
      Me.Controls.Add(Me.Pulsantiera)
      Me.Name = "frmAnagraficaEroganti"
      Me.Text = "frmAnagraficaEroganti"
      Me.SSTab.ResumeLayout(False)
      Me.TabPage1.ResumeLayout(False)
      Me.TabPage1.PerformLayout()
      Me.TabPage2.ResumeLayout(False)
      Me.TabPage2.PerformLayout()
      Me.TabPage3.ResumeLayout(False)
      Me.TabPage3.PerformLayout()
      Me.TabPage4.ResumeLayout(False)
      Me.TabPage4.PerformLayout()
      Me.TabPage5.ResumeLayout(False)
      Me.TabPage5.PerformLayout()
      Me.TabPage6.ResumeLayout(False)
      Me.TabPage6.PerformLayout()
      Me.TabPage7.ResumeLayout(False)
      Me.TabPage7.PerformLayout()
      Me.TabPage8.ResumeLayout(False)
      Me.TabPage8.PerformLayout()
      Me.TabPage9.ResumeLayout(False)
      Me.TabPage9.PerformLayout()
      Me.PanelLogo.ResumeLayout(False)
      Me.PanelLogo.PerformLayout()
      CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.TabPage10.ResumeLayout(False)
      Me.GroupBox3.ResumeLayout(False)
      Me.GroupBox3.PerformLayout()
      Me.GBTracciati.ResumeLayout(False)
      Me.GBParametriAssenze.ResumeLayout(False)
      Me.GBParametriAssenze.PerformLayout()
      Me.ResumeLayout(False)

    End Sub

End Class
