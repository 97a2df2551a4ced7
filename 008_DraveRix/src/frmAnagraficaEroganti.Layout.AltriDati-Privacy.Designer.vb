Partial Class frmAnagraficaEroganti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()

        '
        'Label159
        '
        Me.Label159.ForeColor = System.Drawing.Color.Blue
        Me.Label159.Location = New System.Drawing.Point(435, 439)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(278, 15)
        Me.Label159.TabIndex = 195
        Me.Label159.Text = "DATA-VERSIONE DUPLICAZIONE AUTOMATICA"
        '
        'LineaControl24
        '
        Me.LineaControl24.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl24.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl24.Location = New System.Drawing.Point(428, 373)
        Me.LineaControl24.Name = "LineaControl24"
        Me.LineaControl24.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Verticale
        Me.LineaControl24.Size = New System.Drawing.Size(1, 233)
        Me.LineaControl24.SpessoreLinea = 1
        Me.LineaControl24.TabIndex = 194
        Me.LineaControl24.Text = "LineaControl24"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(11, 490)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(95, 15)
        Me.Label158.TabIndex = 193
        Me.Label158.Text = "Tipo pagamento"
        '
        'CBTipoPagamento
        '
        Me.CBTipoPagamento.DataMember = "n16"
        Me.CBTipoPagamento.DataSource = Nothing
        Me.CBTipoPagamento.DataSourceIndex = 0
        Me.CBTipoPagamento.Descrizione = Nothing
        Me.CBTipoPagamento.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBTipoPagamento.ItemsDataSource = Nothing
        Me.CBTipoPagamento.Location = New System.Drawing.Point(133, 486)
        Me.CBTipoPagamento.Name = "CBTipoPagamento"
        Me.CBTipoPagamento.Size = New System.Drawing.Size(130, 23)
        Me.CBTipoPagamento.TabIndex = 192
        Me.CBTipoPagamento.Tooltip = Nothing
        Me.CBTipoPagamento.TooltipIntestazione = Nothing
        Me.CBTipoPagamento.Valore = Nothing
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(11, 461)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(96, 15)
        Me.Label157.TabIndex = 191
        Me.Label157.Text = "Codice contratto"
        '
        'CBCodContr
        '
        Me.CBCodContr.DataMember = "M7701"
        Me.CBCodContr.DataSource = Nothing
        Me.CBCodContr.DataSourceIndex = 0
        Me.CBCodContr.Descrizione = Nothing
        Me.CBCodContr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBCodContr.ItemsDataSource = Nothing
        Me.CBCodContr.Location = New System.Drawing.Point(133, 457)
        Me.CBCodContr.Name = "CBCodContr"
        Me.CBCodContr.Size = New System.Drawing.Size(289, 23)
        Me.CBCodContr.TabIndex = 190
        Me.CBCodContr.Tooltip = Nothing
        Me.CBCodContr.TooltipIntestazione = Nothing
        Me.CBCodContr.Valore = Nothing
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.Blue
        Me.Label156.Location = New System.Drawing.Point(8, 439)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(148, 15)
        Me.Label156.TabIndex = 189
        Me.Label156.Text = "CONTRATTO AI FINI EST"
        '
        'LineaControl23
        '
        Me.LineaControl23.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl23.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl23.Location = New System.Drawing.Point(11, 435)
        Me.LineaControl23.Name = "LineaControl23"
        Me.LineaControl23.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl23.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl23.SpessoreLinea = 1
        Me.LineaControl23.TabIndex = 188
        Me.LineaControl23.Text = "LineaControl23"
        '
        'CHo11
        '
        Me.CHo11.CheckBoxText = "Eliminazione percipienti duplicati in chiusura mensile"
        Me.CHo11.Checked = False
        Me.CHo11.DataMember = "o11"
        Me.CHo11.DataSourceIndex = 0
        Me.CHo11.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHo11.Location = New System.Drawing.Point(435, 409)
        Me.CHo11.Name = "CHo11"
        Me.CHo11.Size = New System.Drawing.Size(322, 20)
        Me.CHo11.TabIndex = 187
        Me.CHo11.Tooltip = Nothing
        Me.CHo11.TooltipIntestazione = Nothing
        Me.CHo11.Visible = False
        '
        'CHo4
        '
        Me.CHo4.CheckBoxText = "Ricerca veloce percipienti"
        Me.CHo4.Checked = False
        Me.CHo4.DataMember = "o4"
        Me.CHo4.DataSourceIndex = 0
        Me.CHo4.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHo4.Location = New System.Drawing.Point(435, 383)
        Me.CHo4.Name = "CHo4"
        Me.CHo4.Size = New System.Drawing.Size(250, 20)
        Me.CHo4.TabIndex = 186
        Me.CHo4.Tooltip = Nothing
        Me.CHo4.TooltipIntestazione = Nothing
        '
        'TXs03
        '
        Me.TXs03.CharacterCasing = CharacterCasing.Upper
        Me.TXs03.DataMember = "s03"
        Me.TXs03.DataSource = Nothing
        Me.TXs03.DataSourceIndex = 0
        Me.TXs03.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs03.Location = New System.Drawing.Point(133, 380)
        Me.TXs03.MaxLength = 40
        Me.TXs03.Name = "TXs03"
        Me.TXs03.Size = New System.Drawing.Size(289, 23)
        Me.TXs03.TabIndex = 184
        Me.TXs03.Tag = Nothing
        Me.TXs03.TextAlign = HorizontalAlignment.Left
        Me.TXs03.TooltipIntestazione = Nothing
        Me.TXs03.TooltipTesto = Nothing
        '
        'Label155
        '
        Me.Label155.Location = New System.Drawing.Point(11, 380)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(125, 35)
        Me.Label155.TabIndex = 185
        Me.Label155.Text = "Password protezione file PDF utente"
        '
        'LineaControl22
        '
        Me.LineaControl22.BackColor = System.Drawing.Color.Transparent
        Me.LineaControl22.ColoreLinea = System.Drawing.Color.Black
        Me.LineaControl22.Location = New System.Drawing.Point(11, 373)
        Me.LineaControl22.Name = "LineaControl22"
        Me.LineaControl22.Orientamento = FeniceUCCore.LineaControl.OrientamentoLinea.Orizzontale
        Me.LineaControl22.Size = New System.Drawing.Size(772, 1)
        Me.LineaControl22.SpessoreLinea = 1
        Me.LineaControl22.TabIndex = 183
        Me.LineaControl22.Text = "LineaControl22"
        '
        'TXFiel1
        '
        Me.TXFiel1.CharacterCasing = CharacterCasing.Upper
        Me.TXFiel1.DataMember = "Fiel"
        Me.TXFiel1.DataSource = Nothing
        Me.TXFiel1.DataSourceIndex = 0
        Me.TXFiel1.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXFiel1.Location = New System.Drawing.Point(133, 335)
        Me.TXFiel1.MaxLength = 40
        Me.TXFiel1.Name = "TXFiel1"
        Me.TXFiel1.Size = New System.Drawing.Size(548, 23)
        Me.TXFiel1.TabIndex = 171
        Me.TXFiel1.Tag = Nothing
        Me.TXFiel1.TextAlign = HorizontalAlignment.Left
        Me.TXFiel1.TooltipIntestazione = Nothing
        Me.TXFiel1.TooltipTesto = Nothing
        '
        'Label154
        '
        Me.Label154.Location = New System.Drawing.Point(11, 335)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(105, 35)
        Me.Label154.TabIndex = 172
        Me.Label154.Text = "Firma elettronica CU/770"
        '
        'CFs56
        '
        Me.CFs56.Avviso = FeniceUCCore.ucCF.EAvviso.niente
        Me.CFs56.CharacterCasing = CharacterCasing.Upper
        Me.CFs56.DataMember = "s56"
        Me.CFs56.DataSource = Nothing
        Me.CFs56.DataSourceIndex = 0
        Me.CFs56.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CFs56.Location = New System.Drawing.Point(497, 296)
        Me.CFs56.MaxLength = 16
        Me.CFs56.MinLength = 11
        Me.CFs56.Name = "CFs56"
        Me.CFs56.Size = New System.Drawing.Size(184, 23)
        Me.CFs56.TabIndex = 169
        Me.CFs56.Tag = Nothing
        Me.CFs56.TextAlign = HorizontalAlignment.Left
        Me.CFs56.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFs56.TooltipIntestazione = Nothing
        Me.CFs56.TooltipTesto = Nothing
        '
        'Label153
        '
        Me.Label153.Location = New System.Drawing.Point(379, 296)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(121, 36)
        Me.Label153.TabIndex = 170
        Me.Label153.Text = "Codice fiscale società o ente dichiarante"
        '
        'TXs55
        '
        Me.TXs55.CharacterCasing = CharacterCasing.Upper
        Me.TXs55.DataMember = "s55"
        Me.TXs55.DataSource = Nothing
        Me.TXs55.DataSourceIndex = 0
        Me.TXs55.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs55.Location = New System.Drawing.Point(133, 296)
        Me.TXs55.MaxLength = 40
        Me.TXs55.Name = "TXs55"
        Me.TXs55.Size = New System.Drawing.Size(240, 23)
        Me.TXs55.TabIndex = 167
        Me.TXs55.Tag = Nothing
        Me.TXs55.TextAlign = HorizontalAlignment.Left
        Me.TXs55.TooltipIntestazione = Nothing
        Me.TXs55.TooltipTesto = Nothing
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(11, 300)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(86, 15)
        Me.Label152.TabIndex = 168
        Me.Label152.Text = "Indirizzo estero"
        '
        'TXs54
        '
        Me.TXs54.CharacterCasing = CharacterCasing.Upper
        Me.TXs54.DataMember = "s54"
        Me.TXs54.DataSource = Nothing
        Me.TXs54.DataSourceIndex = 0
        Me.TXs54.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs54.Location = New System.Drawing.Point(497, 267)
        Me.TXs54.MaxLength = 40
        Me.TXs54.Name = "TXs54"
        Me.TXs54.Size = New System.Drawing.Size(184, 23)
        Me.TXs54.TabIndex = 165
        Me.TXs54.Tag = Nothing
        Me.TXs54.TextAlign = HorizontalAlignment.Left
        Me.TXs54.TooltipIntestazione = Nothing
        Me.TXs54.TooltipTesto = Nothing
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(435, 271)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(53, 15)
        Me.Label151.TabIndex = 166
        Me.Label151.Text = "Telefono"
        '
        'TXs53
        '
        Me.TXs53.CharacterCasing = CharacterCasing.Upper
        Me.TXs53.DataMember = "s53"
        Me.TXs53.DataSource = Nothing
        Me.TXs53.DataSourceIndex = 0
        Me.TXs53.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs53.Location = New System.Drawing.Point(133, 267)
        Me.TXs53.MaxLength = 40
        Me.TXs53.Name = "TXs53"
        Me.TXs53.Size = New System.Drawing.Size(240, 23)
        Me.TXs53.TabIndex = 163
        Me.TXs53.Tag = Nothing
        Me.TXs53.TextAlign = HorizontalAlignment.Left
        Me.TXs53.TooltipIntestazione = Nothing
        Me.TXs53.TooltipTesto = Nothing
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(11, 271)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(113, 15)
        Me.Label150.TabIndex = 164
        Me.Label150.Text = "Località di residenza"
        '
        'TXs52
        '
        Me.TXs52.CharacterCasing = CharacterCasing.Upper
        Me.TXs52.DataMember = "s52"
        Me.TXs52.DataSource = Nothing
        Me.TXs52.DataSourceIndex = 0
        Me.TXs52.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs52.Location = New System.Drawing.Point(410, 238)
        Me.TXs52.MaxLength = 40
        Me.TXs52.Name = "TXs52"
        Me.TXs52.Size = New System.Drawing.Size(271, 23)
        Me.TXs52.TabIndex = 161
        Me.TXs52.Tag = Nothing
        Me.TXs52.TextAlign = HorizontalAlignment.Left
        Me.TXs52.TooltipIntestazione = Nothing
        Me.TXs52.TooltipTesto = Nothing
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(226, 242)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(178, 15)
        Me.Label149.TabIndex = 162
        Me.Label149.Text = "Stato federato, provincia, contea"
        '
        'TXs51
        '
        Me.TXs51.CharacterCasing = CharacterCasing.Upper
        Me.TXs51.DataMember = "s51"
        Me.TXs51.DataSource = Nothing
        Me.TXs51.DataSourceIndex = 0
        Me.TXs51.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXs51.Location = New System.Drawing.Point(133, 238)
        Me.TXs51.MaxLength = 40
        Me.TXs51.Name = "TXs51"
        Me.TXs51.Size = New System.Drawing.Size(42, 23)
        Me.TXs51.TabIndex = 159
        Me.TXs51.Tag = Nothing
        Me.TXs51.TextAlign = HorizontalAlignment.Left
        Me.TXs51.TooltipIntestazione = Nothing
        Me.TXs51.TooltipTesto = Nothing
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(11, 242)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(109, 15)
        Me.Label144.TabIndex = 160
        Me.Label144.Text = "Codice Stato estero"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(576, 213)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(30, 15)
        Me.Label145.TabIndex = 158
        Me.Label145.Text = "CAP"
        '
        'TNCplr
        '
        Me.TNCplr.CharacterCasing = CharacterCasing.Normal
        Me.TNCplr.DataMember = "Cplr"
        Me.TNCplr.DataSource = Nothing
        Me.TNCplr.DataSourceIndex = 0
        Me.TNCplr.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNCplr.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNCplr.Location = New System.Drawing.Point(612, 209)
        Me.TNCplr.MaxLength = 32767
        Me.TNCplr.Name = "TNCplr"
        Me.TNCplr.Size = New System.Drawing.Size(69, 23)
        Me.TNCplr.TabIndex = 157
        Me.TNCplr.Tag = "cap"
        Me.TNCplr.TextAlign = HorizontalAlignment.Left
        Me.TNCplr.TooltipIntestazione = Nothing
        Me.TNCplr.TooltipTesto = Nothing
        '
        'TXPrlr
        '
        Me.TXPrlr.CharacterCasing = CharacterCasing.Upper
        Me.TXPrlr.DataMember = "Prlr"
        Me.TXPrlr.DataSource = Nothing
        Me.TXPrlr.DataSourceIndex = 0
        Me.TXPrlr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXPrlr.Location = New System.Drawing.Point(497, 209)
        Me.TXPrlr.MaxLength = 40
        Me.TXPrlr.Name = "TXPrlr"
        Me.TXPrlr.Size = New System.Drawing.Size(48, 23)
        Me.TXPrlr.TabIndex = 155
        Me.TXPrlr.Tag = "provincia"
        Me.TXPrlr.TextAlign = HorizontalAlignment.Left
        Me.TXPrlr.TooltipIntestazione = Nothing
        Me.TXPrlr.TooltipTesto = Nothing
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(435, 213)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(56, 15)
        Me.Label146.TabIndex = 156
        Me.Label146.Text = "Provincia"
        '
        'TXCrlr
        '
        Me.TXCrlr.CharacterCasing = CharacterCasing.Upper
        Me.TXCrlr.DataMember = "Crlr"
        Me.TXCrlr.DataSource = Nothing
        Me.TXCrlr.DataSourceIndex = 0
        Me.TXCrlr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXCrlr.Location = New System.Drawing.Point(133, 209)
        Me.TXCrlr.MaxLength = 40
        Me.TXCrlr.Name = "TXCrlr"
        Me.TXCrlr.Size = New System.Drawing.Size(240, 23)
        Me.TXCrlr.TabIndex = 153
        Me.TXCrlr.Tag = "comune"
        Me.TXCrlr.TextAlign = HorizontalAlignment.Left
        Me.TXCrlr.TooltipIntestazione = Nothing
        Me.TXCrlr.TooltipTesto = Nothing
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(11, 213)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(53, 15)
        Me.Label147.TabIndex = 154
        Me.Label147.Text = "Comune"
        '
        'TXInlr
        '
        Me.TXInlr.CharacterCasing = CharacterCasing.Upper
        Me.TXInlr.DataMember = "Inlr"
        Me.TXInlr.DataSource = Nothing
        Me.TXInlr.DataSourceIndex = 0
        Me.TXInlr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXInlr.Location = New System.Drawing.Point(133, 180)
        Me.TXInlr.MaxLength = 40
        Me.TXInlr.Name = "TXInlr"
        Me.TXInlr.Size = New System.Drawing.Size(548, 23)
        Me.TXInlr.TabIndex = 151
        Me.TXInlr.Tag = Nothing
        Me.TXInlr.TextAlign = HorizontalAlignment.Left
        Me.TXInlr.TooltipIntestazione = Nothing
        Me.TXInlr.TooltipTesto = Nothing
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(11, 184)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(51, 15)
        Me.Label148.TabIndex = 152
        Me.Label148.Text = "Indirizzo"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(11, 155)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(78, 15)
        Me.Label143.TabIndex = 150
        Me.Label143.Text = "Codice carica"
        '
        'CBCodCar
        '
        Me.CBCodCar.DataMember = "Cclr"
        Me.CBCodCar.DataSource = Nothing
        Me.CBCodCar.DataSourceIndex = 0
        Me.CBCodCar.Descrizione = Nothing
        Me.CBCodCar.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CBCodCar.ItemsDataSource = Nothing
        Me.CBCodCar.Location = New System.Drawing.Point(133, 151)
        Me.CBCodCar.Name = "CBCodCar"
        Me.CBCodCar.Size = New System.Drawing.Size(650, 23)
        Me.CBCodCar.TabIndex = 149
        Me.CBCodCar.Tooltip = Nothing
        Me.CBCodCar.TooltipIntestazione = Nothing
        Me.CBCodCar.Valore = Nothing
        '
        'TXTelr
        '
        Me.TXTelr.CharacterCasing = CharacterCasing.Upper
        Me.TXTelr.DataMember = "Telr"
        Me.TXTelr.DataSource = Nothing
        Me.TXTelr.DataSourceIndex = 0
        Me.TXTelr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXTelr.Location = New System.Drawing.Point(417, 122)
        Me.TXTelr.MaxLength = 40
        Me.TXTelr.Name = "TXTelr"
        Me.TXTelr.Size = New System.Drawing.Size(264, 23)
        Me.TXTelr.TabIndex = 147
        Me.TXTelr.Tag = Nothing
        Me.TXTelr.TextAlign = HorizontalAlignment.Left
        Me.TXTelr.TooltipIntestazione = Nothing
        Me.TXTelr.TooltipTesto = Nothing
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(355, 122)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(53, 15)
        Me.Label141.TabIndex = 148
        Me.Label141.Text = "Telefono"
        '
        'CFCofr
        '
        Me.CFCofr.Avviso = FeniceUCCore.ucCF.EAvviso.niente
        Me.CFCofr.CharacterCasing = CharacterCasing.Upper
        Me.CFCofr.DataMember = "Cofr"
        Me.CFCofr.DataSource = Nothing
        Me.CFCofr.DataSourceIndex = 0
        Me.CFCofr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CFCofr.Location = New System.Drawing.Point(133, 122)
        Me.CFCofr.MaxLength = 16
        Me.CFCofr.MinLength = 11
        Me.CFCofr.Name = "CFCofr"
        Me.CFCofr.Size = New System.Drawing.Size(187, 23)
        Me.CFCofr.TabIndex = 145
        Me.CFCofr.Tag = Nothing
        Me.CFCofr.TextAlign = HorizontalAlignment.Left
        Me.CFCofr.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Me.CFCofr.TooltipIntestazione = Nothing
        Me.CFCofr.TooltipTesto = Nothing
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(11, 126)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(80, 15)
        Me.Label142.TabIndex = 146
        Me.Label142.Text = "Codice fiscale"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(480, 69)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(65, 15)
        Me.Label140.TabIndex = 144
        Me.Label140.Text = "Data carica"
        '
        'DTDapr
        '
        Me.DTDapr.CharacterCasing = CharacterCasing.Upper
        Me.DTDapr.DataMember = "Dapr"
        Me.DTDapr.DataSource = Nothing
        Me.DTDapr.DataSourceIndex = 0
        Me.DTDapr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDapr.Location = New System.Drawing.Point(551, 64)
        Me.DTDapr.MaxLength = 10
        Me.DTDapr.Name = "DTDapr"
        Me.DTDapr.Size = New System.Drawing.Size(130, 23)
        Me.DTDapr.TabIndex = 143
        Me.DTDapr.Tag = Nothing
        Me.DTDapr.TextAlign = HorizontalAlignment.Center
        Me.DTDapr.TooltipIntestazione = "DATA"
        Me.DTDapr.TooltipTesto = Nothing
        '
        'TXPnlr
        '
        Me.TXPnlr.CharacterCasing = CharacterCasing.Upper
        Me.TXPnlr.DataMember = "Pnlr"
        Me.TXPnlr.DataSource = Nothing
        Me.TXPnlr.DataSourceIndex = 0
        Me.TXPnlr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXPnlr.Location = New System.Drawing.Point(645, 93)
        Me.TXPnlr.MaxLength = 40
        Me.TXPnlr.Name = "TXPnlr"
        Me.TXPnlr.Size = New System.Drawing.Size(36, 23)
        Me.TXPnlr.TabIndex = 141
        Me.TXPnlr.Tag = "provincia"
        Me.TXPnlr.TextAlign = HorizontalAlignment.Left
        Me.TXPnlr.TooltipIntestazione = Nothing
        Me.TXPnlr.TooltipTesto = Nothing
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(530, 96)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(109, 15)
        Me.Label134.TabIndex = 142
        Me.Label134.Text = "Provincia di nascita"
        '
        'TXCnlr
        '
        Me.TXCnlr.CharacterCasing = CharacterCasing.Upper
        Me.TXCnlr.DataMember = "Cnlr"
        Me.TXCnlr.DataSource = Nothing
        Me.TXCnlr.DataSourceIndex = 0
        Me.TXCnlr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXCnlr.Location = New System.Drawing.Point(133, 93)
        Me.TXCnlr.MaxLength = 40
        Me.TXCnlr.Name = "TXCnlr"
        Me.TXCnlr.Size = New System.Drawing.Size(317, 23)
        Me.TXCnlr.TabIndex = 139
        Me.TXCnlr.Tag = "comune"
        Me.TXCnlr.TextAlign = HorizontalAlignment.Left
        Me.TXCnlr.TooltipIntestazione = Nothing
        Me.TXCnlr.TooltipTesto = Nothing
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(11, 96)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(106, 15)
        Me.Label135.TabIndex = 140
        Me.Label135.Text = "Comune di nascita"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(313, 69)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(36, 15)
        Me.Label136.TabIndex = 138
        Me.Label136.Text = "Sesso"
        '
        'SXSelr
        '
        Me.SXSelr.CharacterCasing = CharacterCasing.Upper
        Me.SXSelr.DataMember = "Selr"
        Me.SXSelr.DataSource = Nothing
        Me.SXSelr.DataSourceIndex = 0
        Me.SXSelr.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.SXSelr.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.SXSelr.Location = New System.Drawing.Point(355, 64)
        Me.SXSelr.MaxLength = 1
        Me.SXSelr.Name = "SXSelr"
        Me.SXSelr.Size = New System.Drawing.Size(33, 23)
        Me.SXSelr.TabIndex = 137
        Me.SXSelr.Tag = Nothing
        Me.SXSelr.TextAlign = HorizontalAlignment.Center
        Me.SXSelr.TooltipIntestazione = "SESSO"
        Me.SXSelr.TooltipTesto = "Accetta valori <b>M</b> o <b>F</b>§Doppio Click per compilazione automatica"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(11, 69)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(84, 15)
        Me.Label137.TabIndex = 136
        Me.Label137.Text = "Data di nascita"
        '
        'DTDnlr
        '
        Me.DTDnlr.CharacterCasing = CharacterCasing.Upper
        Me.DTDnlr.DataMember = "Dnlr"
        Me.DTDnlr.DataSource = Nothing
        Me.DTDnlr.DataSourceIndex = 0
        Me.DTDnlr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDnlr.Location = New System.Drawing.Point(133, 64)
        Me.DTDnlr.MaxLength = 10
        Me.DTDnlr.Name = "DTDnlr"
        Me.DTDnlr.Size = New System.Drawing.Size(130, 23)
        Me.DTDnlr.TabIndex = 135
        Me.DTDnlr.Tag = Nothing
        Me.DTDnlr.TextAlign = HorizontalAlignment.Center
        Me.DTDnlr.TooltipIntestazione = "DATA"
        Me.DTDnlr.TooltipTesto = Nothing
        '
        'TXNolr
        '
        Me.TXNolr.CharacterCasing = CharacterCasing.Upper
        Me.TXNolr.DataMember = "Nolr"
        Me.TXNolr.DataSource = Nothing
        Me.TXNolr.DataSourceIndex = 0
        Me.TXNolr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXNolr.Location = New System.Drawing.Point(462, 35)
        Me.TXNolr.MaxLength = 40
        Me.TXNolr.Name = "TXNolr"
        Me.TXNolr.Size = New System.Drawing.Size(219, 23)
        Me.TXNolr.TabIndex = 133
        Me.TXNolr.Tag = Nothing
        Me.TXNolr.TextAlign = HorizontalAlignment.Left
        Me.TXNolr.TooltipIntestazione = Nothing
        Me.TXNolr.TooltipTesto = Nothing
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(416, 38)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(40, 15)
        Me.Label138.TabIndex = 134
        Me.Label138.Text = "Nome"
        '
        'TXColr
        '
        Me.TXColr.CharacterCasing = CharacterCasing.Upper
        Me.TXColr.DataMember = "Colr"
        Me.TXColr.DataSource = Nothing
        Me.TXColr.DataSourceIndex = 0
        Me.TXColr.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXColr.Location = New System.Drawing.Point(133, 35)
        Me.TXColr.MaxLength = 40
        Me.TXColr.Name = "TXColr"
        Me.TXColr.Size = New System.Drawing.Size(219, 23)
        Me.TXColr.TabIndex = 131
        Me.TXColr.Tag = Nothing
        Me.TXColr.TextAlign = HorizontalAlignment.Left
        Me.TXColr.TooltipIntestazione = Nothing
        Me.TXColr.TooltipTesto = Nothing
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(11, 38)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(60, 15)
        Me.Label139.TabIndex = 132
        Me.Label139.Text = "Cognome"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Blue
        Me.Label133.Location = New System.Drawing.Point(8, 17)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(170, 15)
        Me.Label133.TabIndex = 120
        Me.Label133.Text = "LEGALE RAPPRESENTANTE"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label174)
        Me.TabPage8.Controls.Add(Me.DTp09)
        Me.TabPage8.Controls.Add(Me.TXp08)
        Me.TabPage8.Controls.Add(Me.Label173)
        Me.TabPage8.Controls.Add(Me.TXp07)
        Me.TabPage8.Controls.Add(Me.Label172)
        Me.TabPage8.Controls.Add(Me.TXp06)
        Me.TabPage8.Controls.Add(Me.Label171)
        Me.TabPage8.Controls.Add(Me.TXp05)
        Me.TabPage8.Controls.Add(Me.Label170)
        Me.TabPage8.Controls.Add(Me.TXp04)
        Me.TabPage8.Controls.Add(Me.Label169)
        Me.TabPage8.Controls.Add(Me.TXp03)
        Me.TabPage8.Controls.Add(Me.Label168)
        Me.TabPage8.Controls.Add(Me.TXp02)
        Me.TabPage8.Controls.Add(Me.Label167)
        Me.TabPage8.Controls.Add(Me.Label166)
        Me.TabPage8.Controls.Add(Me.TXp01)
        Me.TabPage8.Controls.Add(Me.Label165)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1089, 639)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Privacy"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(13, 381)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(31, 15)
        Me.Label174.TabIndex = 171
        Me.Label174.Text = "Data"
        '
        'DTp09
        '
        Me.DTp09.CharacterCasing = CharacterCasing.Upper
        Me.DTp09.DataMember = ""
        Me.DTp09.DataSource = Nothing
        Me.DTp09.DataSourceIndex = 0
        Me.DTp09.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTp09.Location = New System.Drawing.Point(179, 377)
        Me.DTp09.MaxLength = 10
        Me.DTp09.Name = "DTp09"
        Me.DTp09.Size = New System.Drawing.Size(130, 23)
        Me.DTp09.TabIndex = 170
        Me.DTp09.Tag = Nothing
        Me.DTp09.TextAlign = HorizontalAlignment.Center
        Me.DTp09.TooltipIntestazione = "DATA"
        Me.DTp09.TooltipTesto = Nothing
        '
        'TXp08
        '
        Me.TXp08.CharacterCasing = CharacterCasing.Upper
        Me.TXp08.DataMember = "p08"
        Me.TXp08.DataSource = Nothing
        Me.TXp08.DataSourceIndex = 0
        Me.TXp08.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXp08.Location = New System.Drawing.Point(179, 334)
        Me.TXp08.MaxLength = 40
        Me.TXp08.Name = "TXp08"
        Me.TXp08.Size = New System.Drawing.Size(627, 23)
        Me.TXp08.TabIndex = 168
        Me.TXp08.Tag = Nothing
        Me.TXp08.TextAlign = HorizontalAlignment.Left
        Me.TXp08.TooltipIntestazione = Nothing
        Me.TXp08.TooltipTesto = Nothing
        '
        'Label173
        '
        Me.Label173.Location = New System.Drawing.Point(13, 334)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(160, 38)
        Me.Label173.TabIndex = 169
        Me.Label173.Text = "5d - Modalità per elenco responsabili"
        '
        'TXp07
        '
        Me.TXp07.CharacterCasing = CharacterCasing.Upper
        Me.TXp07.DataMember = "p07"
        Me.TXp07.DataSource = Nothing
        Me.TXp07.DataSourceIndex = 0
        Me.TXp07.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXp07.Location = New System.Drawing.Point(179, 290)
        Me.TXp07.MaxLength = 40
        Me.TXp07.Name = "TXp07"
        Me.TXp07.Size = New System.Drawing.Size(627, 23)
        Me.TXp07.TabIndex = 166
        Me.TXp07.Tag = Nothing
        Me.TXp07.TextAlign = HorizontalAlignment.Left
        Me.TXp07.TooltipIntestazione = Nothing
        Me.TXp07.TooltipTesto = Nothing
        '
        'Label172
        '
        Me.Label172.Location = New System.Drawing.Point(13, 290)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(160, 38)
        Me.Label172.TabIndex = 167
        Me.Label172.Text = "5c -Responsabile trattamento (art. 7)"
        '
        'TXp06
        '
        Me.TXp06.CharacterCasing = CharacterCasing.Upper
        Me.TXp06.DataMember = "p06"
        Me.TXp06.DataSource = Nothing
        Me.TXp06.DataSourceIndex = 0
        Me.TXp06.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXp06.Location = New System.Drawing.Point(179, 249)
        Me.TXp06.MaxLength = 40
        Me.TXp06.Name = "TXp06"
        Me.TXp06.Size = New System.Drawing.Size(627, 23)
        Me.TXp06.TabIndex = 164
        Me.TXp06.Tag = Nothing
        Me.TXp06.TextAlign = HorizontalAlignment.Left
        Me.TXp06.TooltipIntestazione = Nothing
        Me.TXp06.TooltipTesto = Nothing
        '
        'Label171
        '
        Me.Label171.Location = New System.Drawing.Point(13, 249)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(160, 38)
        Me.Label171.TabIndex = 165
        Me.Label171.Text = "5b - Rappresentante per titolare estero"
        '
        'TXp05
        '
        Me.TXp05.CharacterCasing = CharacterCasing.Upper
        Me.TXp05.DataMember = "p05"
        Me.TXp05.DataSource = Nothing
        Me.TXp05.DataSourceIndex = 0
        Me.TXp05.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXp05.Location = New System.Drawing.Point(179, 208)
        Me.TXp05.MaxLength = 40
        Me.TXp05.Name = "TXp05"
        Me.TXp05.Size = New System.Drawing.Size(627, 23)
        Me.TXp05.TabIndex = 162
        Me.TXp05.Tag = Nothing
        Me.TXp05.TextAlign = HorizontalAlignment.Left
        Me.TXp05.TooltipIntestazione = Nothing
        Me.TXp05.TooltipTesto = Nothing
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(13, 208)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(136, 15)
        Me.Label170.TabIndex = 163
        Me.Label170.Text = "5a - Titolare trattamento"
        '
        'TXp04
        '
        Me.TXp04.CharacterCasing = CharacterCasing.Upper
        Me.TXp04.DataMember = "p04"
        Me.TXp04.DataSource = Nothing
        Me.TXp04.DataSourceIndex = 0
        Me.TXp04.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXp04.Location = New System.Drawing.Point(179, 168)
        Me.TXp04.MaxLength = 40
        Me.TXp04.Name = "TXp04"
        Me.TXp04.Size = New System.Drawing.Size(627, 23)
        Me.TXp04.TabIndex = 160
        Me.TXp04.Tag = Nothing
        Me.TXp04.TextAlign = HorizontalAlignment.Left
        Me.TXp04.TooltipIntestazione = Nothing
        Me.TXp04.TooltipTesto = Nothing
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(13, 168)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(101, 15)
        Me.Label169.TabIndex = 161
        Me.Label169.Text = "4.3 - Altri soggetti"
        '
        'TXp03
        '
        Me.TXp03.CharacterCasing = CharacterCasing.Upper
        Me.TXp03.DataMember = "p03"
        Me.TXp03.DataSource = Nothing
        Me.TXp03.DataSourceIndex = 0
        Me.TXp03.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXp03.Location = New System.Drawing.Point(179, 130)
        Me.TXp03.MaxLength = 40
        Me.TXp03.Name = "TXp03"
        Me.TXp03.Size = New System.Drawing.Size(627, 23)
        Me.TXp03.TabIndex = 158
        Me.TXp03.Tag = Nothing
        Me.TXp03.TextAlign = HorizontalAlignment.Left
        Me.TXp03.TooltipIntestazione = Nothing
        Me.TXp03.TooltipTesto = Nothing
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(13, 130)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(101, 15)
        Me.Label168.TabIndex = 159
        Me.Label168.Text = "4.2 - Altri soggetti"
        '
        'TXp02
        '
        Me.TXp02.CharacterCasing = CharacterCasing.Upper
        Me.TXp02.DataMember = "p02"
        Me.TXp02.DataSource = Nothing
        Me.TXp02.DataSourceIndex = 0
        Me.TXp02.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXp02.Location = New System.Drawing.Point(179, 92)
        Me.TXp02.MaxLength = 40
        Me.TXp02.Name = "TXp02"
        Me.TXp02.Size = New System.Drawing.Size(627, 23)
        Me.TXp02.TabIndex = 156
        Me.TXp02.Tag = Nothing
        Me.TXp02.TextAlign = HorizontalAlignment.Left
        Me.TXp02.TooltipIntestazione = Nothing
        Me.TXp02.TooltipTesto = Nothing
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(13, 92)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(101, 15)
        Me.Label167.TabIndex = 157
        Me.Label167.Text = "4.1 - Altri soggetti"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Blue
        Me.Label166.Location = New System.Drawing.Point(13, 17)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(630, 15)
        Me.Label166.TabIndex = 155
        Me.Label166.Text = "TESTI PER IL COMPLETAMENTO DELL'INFORMATIVA DI CONSENSO AL TRATTAMENTO DEI DATI P" &
    "ERSONALI"
        '
        'TXp01
        '
        Me.TXp01.CharacterCasing = CharacterCasing.Upper
        Me.TXp01.DataMember = "p01"
        Me.TXp01.DataSource = Nothing
        Me.TXp01.DataSourceIndex = 0
        Me.TXp01.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXp01.Location = New System.Drawing.Point(179, 50)
        Me.TXp01.MaxLength = 40
        Me.TXp01.Name = "TXp01"
        Me.TXp01.Size = New System.Drawing.Size(627, 23)
        Me.TXp01.TabIndex = 153
        Me.TXp01.Tag = Nothing
        Me.TXp01.TextAlign = HorizontalAlignment.Left
        Me.TXp01.TooltipIntestazione = Nothing
        Me.TXp01.TooltipTesto = Nothing
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(13, 50)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(97, 15)
        Me.Label165.TabIndex = 154
        Me.Label165.Text = "1.1 - Altre finalità"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.NIn15)
        Me.TabPage9.Controls.Add(Me.NICDP8)
        Me.TabPage9.Controls.Add(Me.NICDP7)
        Me.TabPage9.Controls.Add(Me.NICDP6)
        Me.TabPage9.Controls.Add(Me.NICDP5)
    End Sub

End Class
