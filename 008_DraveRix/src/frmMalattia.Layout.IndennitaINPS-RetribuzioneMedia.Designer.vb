Partial Class frmMalattia
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        TNTN16.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        TNTN16.DataMember = "TN16"
        TNTN16.DataSource = Nothing
        TNTN16.DataSourceIndex = 0
        TNTN16.Font = New System.Drawing.Font("Arial", 9.0!)
        TNTN16.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        TNTN16.Location = New System.Drawing.Point(237, 668)
        TNTN16.MaxLength = 32767
        TNTN16.Name = "TNTN16"
        TNTN16.Size = New System.Drawing.Size(58, 23)
        TNTN16.TabIndex = 81
        TNTN16.Tag = Nothing
        TNTN16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TNTN16.TooltipIntestazione = Nothing
        TNTN16.TooltipTesto = Nothing
        '
        'TNTN14
        '
        TNTN14.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        TNTN14.DataMember = "TN14"
        TNTN14.DataSource = Nothing
        TNTN14.DataSourceIndex = 0
        TNTN14.Font = New System.Drawing.Font("Arial", 9.0!)
        TNTN14.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        TNTN14.Location = New System.Drawing.Point(237, 645)
        TNTN14.MaxLength = 32767
        TNTN14.Name = "TNTN14"
        TNTN14.Size = New System.Drawing.Size(58, 23)
        TNTN14.TabIndex = 75
        TNTN14.Tag = Nothing
        TNTN14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TNTN14.TooltipIntestazione = Nothing
        TNTN14.TooltipTesto = Nothing
        '
        'TNTN12
        '
        TNTN12.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        TNTN12.DataMember = "TN12"
        TNTN12.DataSource = Nothing
        TNTN12.DataSourceIndex = 0
        TNTN12.Font = New System.Drawing.Font("Arial", 9.0!)
        TNTN12.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        TNTN12.Location = New System.Drawing.Point(237, 622)
        TNTN12.MaxLength = 32767
        TNTN12.Name = "TNTN12"
        TNTN12.Size = New System.Drawing.Size(58, 23)
        TNTN12.TabIndex = 69
        TNTN12.Tag = Nothing
        TNTN12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TNTN12.TooltipIntestazione = Nothing
        TNTN12.TooltipTesto = Nothing
        '
        'TNTN10
        '
        TNTN10.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        TNTN10.DataMember = "TN10"
        TNTN10.DataSource = Nothing
        TNTN10.DataSourceIndex = 0
        TNTN10.Font = New System.Drawing.Font("Arial", 9.0!)
        TNTN10.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        TNTN10.Location = New System.Drawing.Point(237, 599)
        TNTN10.MaxLength = 32767
        TNTN10.Name = "TNTN10"
        TNTN10.Size = New System.Drawing.Size(58, 23)
        TNTN10.TabIndex = 63
        TNTN10.Tag = Nothing
        TNTN10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TNTN10.TooltipIntestazione = Nothing
        TNTN10.TooltipTesto = Nothing
        '
        'TNTN08
        '
        TNTN08.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        TNTN08.DataMember = "TN08"
        TNTN08.DataSource = Nothing
        TNTN08.DataSourceIndex = 0
        TNTN08.Font = New System.Drawing.Font("Arial", 9.0!)
        TNTN08.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        TNTN08.Location = New System.Drawing.Point(237, 576)
        TNTN08.MaxLength = 32767
        TNTN08.Name = "TNTN08"
        TNTN08.Size = New System.Drawing.Size(58, 23)
        TNTN08.TabIndex = 57
        TNTN08.Tag = Nothing
        TNTN08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TNTN08.TooltipIntestazione = Nothing
        TNTN08.TooltipTesto = Nothing
        '
        'TNTN06
        '
        TNTN06.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        TNTN06.DataMember = "TN06"
        TNTN06.DataSource = Nothing
        TNTN06.DataSourceIndex = 0
        TNTN06.Font = New System.Drawing.Font("Arial", 9.0!)
        TNTN06.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        TNTN06.Location = New System.Drawing.Point(237, 553)
        TNTN06.MaxLength = 32767
        TNTN06.Name = "TNTN06"
        TNTN06.Size = New System.Drawing.Size(58, 23)
        TNTN06.TabIndex = 51
        TNTN06.Tag = Nothing
        TNTN06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TNTN06.TooltipIntestazione = Nothing
        TNTN06.TooltipTesto = Nothing
        '
        'TNTN04
        '
        TNTN04.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        TNTN04.DataMember = "TN04"
        TNTN04.DataSource = Nothing
        TNTN04.DataSourceIndex = 0
        TNTN04.Font = New System.Drawing.Font("Arial", 9.0!)
        TNTN04.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        TNTN04.Location = New System.Drawing.Point(237, 530)
        TNTN04.MaxLength = 32767
        TNTN04.Name = "TNTN04"
        TNTN04.Size = New System.Drawing.Size(58, 23)
        TNTN04.TabIndex = 45
        TNTN04.Tag = Nothing
        TNTN04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TNTN04.TooltipIntestazione = Nothing
        TNTN04.TooltipTesto = Nothing
        '
        'Label48
        '
        Label48.AutoSize = True
        Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label48.Location = New System.Drawing.Point(239, 490)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(47, 14)
        Label48.TabIndex = 105
        Label48.Text = "INDENN."
        '
        'TNTN02
        '
        TNTN02.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        TNTN02.DataMember = "TN02"
        TNTN02.DataSource = Nothing
        TNTN02.DataSourceIndex = 0
        TNTN02.Font = New System.Drawing.Font("Arial", 9.0!)
        TNTN02.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        TNTN02.Location = New System.Drawing.Point(237, 507)
        TNTN02.MaxLength = 32767
        TNTN02.Name = "TNTN02"
        TNTN02.Size = New System.Drawing.Size(58, 23)
        TNTN02.TabIndex = 39
        TNTN02.Tag = Nothing
        TNTN02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TNTN02.TooltipIntestazione = Nothing
        TNTN02.TooltipTesto = Nothing
        '
        'Label47
        '
        Label47.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label47.ForeColor = System.Drawing.Color.White
        Label47.Location = New System.Drawing.Point(0, 450)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(623, 19)
        Label47.TabIndex = 92
        Label47.Text = "CALCOLO INDENNITA' I.N.P.S."
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NDND18
        '
        NDND18.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND18.DataMember = "ND18"
        NDND18.DataSource = Nothing
        NDND18.DataSourceIndex = 0
        NDND18.Enabled = False
        NDND18.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND18.Location = New System.Drawing.Point(533, 334)
        NDND18.MaxLength = 32767
        NDND18.Name = "NDND18"
        NDND18.NumDecimali = 2
        NDND18.Size = New System.Drawing.Size(90, 23)
        NDND18.TabIndex = 36
        NDND18.Tag = Nothing
        NDND18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND18.TooltipIntestazione = Nothing
        NDND18.TooltipTesto = Nothing
        '
        'Label46
        '
        Label46.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label46.ForeColor = System.Drawing.Color.Black
        Label46.Location = New System.Drawing.Point(350, 336)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(160, 19)
        Label46.TabIndex = 90
        Label46.Text = "RETRIBUZIONE MEDIA GG."
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label43.Location = New System.Drawing.Point(517, 315)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(13, 14)
        Label43.TabIndex = 89
        Label43.Text = "="
        '
        'NDND17
        '
        NDND17.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND17.DataMember = "ND17"
        NDND17.DataSource = Nothing
        NDND17.DataSourceIndex = 0
        NDND17.Enabled = False
        NDND17.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND17.Location = New System.Drawing.Point(533, 311)
        NDND17.MaxLength = 32767
        NDND17.Name = "NDND17"
        NDND17.NumDecimali = 2
        NDND17.Size = New System.Drawing.Size(90, 23)
        NDND17.TabIndex = 35
        NDND17.Tag = Nothing
        NDND17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND17.TooltipIntestazione = Nothing
        NDND17.TooltipTesto = Nothing
        '
        'Label44
        '
        Label44.AutoSize = True
        Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label44.Location = New System.Drawing.Point(517, 292)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(13, 14)
        Label44.TabIndex = 87
        Label44.Text = "="
        '
        'NDND14
        '
        NDND14.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND14.DataMember = "ND14"
        NDND14.DataSource = Nothing
        NDND14.DataSourceIndex = 0
        NDND14.Enabled = False
        NDND14.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND14.Location = New System.Drawing.Point(533, 288)
        NDND14.MaxLength = 32767
        NDND14.Name = "NDND14"
        NDND14.NumDecimali = 2
        NDND14.Size = New System.Drawing.Size(90, 23)
        NDND14.TabIndex = 32
        NDND14.Tag = Nothing
        NDND14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND14.TooltipIntestazione = Nothing
        NDND14.TooltipTesto = Nothing
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label45.Location = New System.Drawing.Point(517, 269)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(13, 14)
        Label45.TabIndex = 85
        Label45.Text = "="
        '
        'NDND11
        '
        NDND11.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND11.DataMember = "ND11"
        NDND11.DataSource = Nothing
        NDND11.DataSourceIndex = 0
        NDND11.Enabled = False
        NDND11.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND11.Location = New System.Drawing.Point(533, 265)
        NDND11.MaxLength = 32767
        NDND11.Name = "NDND11"
        NDND11.NumDecimali = 2
        NDND11.Size = New System.Drawing.Size(90, 23)
        NDND11.TabIndex = 29
        NDND11.Tag = Nothing
        NDND11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND11.TooltipIntestazione = Nothing
        NDND11.TooltipTesto = Nothing
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label40.Location = New System.Drawing.Point(446, 315)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(10, 14)
        Label40.TabIndex = 83
        Label40.Text = ":"
        '
        'NDND16
        '
        NDND16.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND16.DataMember = "ND16"
        NDND16.DataSource = Nothing
        NDND16.DataSourceIndex = 0
        NDND16.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND16.Location = New System.Drawing.Point(462, 311)
        NDND16.MaxLength = 32767
        NDND16.Name = "NDND16"
        NDND16.NumDecimali = 2
        NDND16.Size = New System.Drawing.Size(48, 23)
        NDND16.TabIndex = 34
        NDND16.Tag = Nothing
        NDND16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND16.TooltipIntestazione = Nothing
        NDND16.TooltipTesto = Nothing
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label41.Location = New System.Drawing.Point(446, 292)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(10, 14)
        Label41.TabIndex = 81
        Label41.Text = ":"
        '
        'NDND13
        '
        NDND13.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND13.DataMember = "ND13"
        NDND13.DataSource = Nothing
        NDND13.DataSourceIndex = 0
        NDND13.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND13.Location = New System.Drawing.Point(462, 288)
        NDND13.MaxLength = 32767
        NDND13.Name = "NDND13"
        NDND13.NumDecimali = 2
        NDND13.Size = New System.Drawing.Size(48, 23)
        NDND13.TabIndex = 31
        NDND13.Tag = Nothing
        NDND13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND13.TooltipIntestazione = Nothing
        NDND13.TooltipTesto = Nothing
        '
        'Label42
        '
        Label42.AutoSize = True
        Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label42.Location = New System.Drawing.Point(446, 269)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(10, 14)
        Label42.TabIndex = 79
        Label42.Text = ":"
        '
        'NDND10
        '
        NDND10.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND10.DataMember = "ND10"
        NDND10.DataSource = Nothing
        NDND10.DataSourceIndex = 0
        NDND10.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND10.Location = New System.Drawing.Point(462, 265)
        NDND10.MaxLength = 32767
        NDND10.Name = "NDND10"
        NDND10.NumDecimali = 2
        NDND10.Size = New System.Drawing.Size(48, 23)
        NDND10.TabIndex = 28
        NDND10.Tag = Nothing
        NDND10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND10.TooltipIntestazione = Nothing
        NDND10.TooltipTesto = Nothing
        '
        'Label37
        '
        Label37.AutoSize = True
        Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label37.Location = New System.Drawing.Point(217, 315)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(116, 14)
        Label37.TabIndex = 77
        Label37.Text = "ALTRE RETRIBUZIONI"
        '
        'NDND15
        '
        NDND15.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND15.DataMember = "ND15"
        NDND15.DataSource = Nothing
        NDND15.DataSourceIndex = 0
        NDND15.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND15.Location = New System.Drawing.Point(350, 311)
        NDND15.MaxLength = 32767
        NDND15.Name = "NDND15"
        NDND15.NumDecimali = 2
        NDND15.Size = New System.Drawing.Size(90, 23)
        NDND15.TabIndex = 33
        NDND15.Tag = Nothing
        NDND15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND15.TooltipIntestazione = Nothing
        NDND15.TooltipTesto = Nothing
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label38.Location = New System.Drawing.Point(217, 292)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(83, 14)
        Label38.TabIndex = 75
        Label38.Text = "RATEI MENSILI"
        '
        'NDND12
        '
        NDND12.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND12.DataMember = "ND12"
        NDND12.DataSource = Nothing
        NDND12.DataSourceIndex = 0
        NDND12.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND12.Location = New System.Drawing.Point(350, 288)
        NDND12.MaxLength = 32767
        NDND12.Name = "NDND12"
        NDND12.NumDecimali = 2
        NDND12.Size = New System.Drawing.Size(90, 23)
        NDND12.TabIndex = 30
        NDND12.Tag = Nothing
        NDND12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND12.TooltipIntestazione = Nothing
        NDND12.TooltipTesto = Nothing
        '
        'Label39
        '
        Label39.AutoSize = True
        Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label39.Location = New System.Drawing.Point(217, 269)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(122, 14)
        Label39.TabIndex = 73
        Label39.Text = "RETRIBUZIONE LORDA"
        '
        'NDND09
        '
        NDND09.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND09.DataMember = "ND09"
        NDND09.DataSource = Nothing
        NDND09.DataSourceIndex = 0
        NDND09.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND09.Location = New System.Drawing.Point(350, 265)
        NDND09.MaxLength = 32767
        NDND09.Name = "NDND09"
        NDND09.NumDecimali = 2
        NDND09.Size = New System.Drawing.Size(90, 23)
        NDND09.TabIndex = 27
        NDND09.Tag = Nothing
        NDND09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND09.TooltipIntestazione = Nothing
        NDND09.TooltipTesto = Nothing
        '
        'NDND08
        '
        NDND08.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND08.DataMember = "ND08"
        NDND08.DataSource = Nothing
        NDND08.DataSourceIndex = 0
        NDND08.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND08.Location = New System.Drawing.Point(163, 426)
        NDND08.MaxLength = 32767
        NDND08.Name = "NDND08"
        NDND08.NumDecimali = 2
        NDND08.Size = New System.Drawing.Size(48, 23)
        NDND08.TabIndex = 26
        NDND08.Tag = Nothing
        NDND08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND08.TooltipIntestazione = Nothing
        NDND08.TooltipTesto = Nothing
        '
        'NDND07
        '
        NDND07.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND07.DataMember = "ND07"
        NDND07.DataSource = Nothing
        NDND07.DataSourceIndex = 0
        NDND07.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND07.Location = New System.Drawing.Point(163, 403)
        NDND07.MaxLength = 32767
        NDND07.Name = "NDND07"
        NDND07.NumDecimali = 2
        NDND07.Size = New System.Drawing.Size(48, 23)
        NDND07.TabIndex = 25
        NDND07.Tag = Nothing
        NDND07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND07.TooltipIntestazione = Nothing
        NDND07.TooltipTesto = Nothing
        '
        'TXTX03
        '
        TXTX03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXTX03.DataMember = "TX03"
        TXTX03.DataSource = Nothing
        TXTX03.DataSourceIndex = 0
        TXTX03.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXTX03.Location = New System.Drawing.Point(133, 403)
        TXTX03.MaxLength = 32767
        TXTX03.Name = "TXTX03"
        TXTX03.Size = New System.Drawing.Size(24, 23)
        TXTX03.TabIndex = 24
        TXTX03.Tag = Nothing
        TXTX03.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXTX03.TooltipIntestazione = Nothing
        TXTX03.TooltipTesto = Nothing
        '
        'Label34
        '
        Label34.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label34.ForeColor = System.Drawing.Color.Black
        Label34.Location = New System.Drawing.Point(9, 428)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(102, 19)
        Label34.TabIndex = 68
        Label34.Text = "TOT. GENERALE"
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Label36.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Label36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label36.ForeColor = System.Drawing.Color.Black
        Label36.Location = New System.Drawing.Point(9, 382)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(102, 19)
        Label36.TabIndex = 67
        Label36.Text = "TOTALE"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label35.Location = New System.Drawing.Point(9, 407)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(96, 14)
        Label35.TabIndex = 64
        Label35.Text = "SESTE GIORNATE"
        '
        'NDND06
        '
        NDND06.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND06.DataMember = "ND06"
        NDND06.DataSource = Nothing
        NDND06.DataSourceIndex = 0
        NDND06.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND06.Location = New System.Drawing.Point(163, 380)
        NDND06.MaxLength = 32767
        NDND06.Name = "NDND06"
        NDND06.NumDecimali = 2
        NDND06.Size = New System.Drawing.Size(48, 23)
        NDND06.TabIndex = 23
        NDND06.Tag = Nothing
        NDND06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND06.TooltipIntestazione = Nothing
        NDND06.TooltipTesto = Nothing
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label33.Location = New System.Drawing.Point(9, 361)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(97, 14)
        Label33.TabIndex = 60
        Label33.Text = "ALTRE GIORNATE"
        '
        'NDND05
        '
        NDND05.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND05.DataMember = "ND05"
        NDND05.DataSource = Nothing
        NDND05.DataSourceIndex = 0
        NDND05.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND05.Location = New System.Drawing.Point(163, 357)
        NDND05.MaxLength = 32767
        NDND05.Name = "NDND05"
        NDND05.NumDecimali = 2
        NDND05.Size = New System.Drawing.Size(48, 23)
        NDND05.TabIndex = 22
        NDND05.Tag = Nothing
        NDND05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND05.TooltipIntestazione = Nothing
        NDND05.TooltipTesto = Nothing
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label32.Location = New System.Drawing.Point(9, 338)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(99, 14)
        Label32.TabIndex = 58
        Label32.Text = "GIORNI PERMESSI"
        '
        'NDND04
        '
        NDND04.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND04.DataMember = "ND04"
        NDND04.DataSource = Nothing
        NDND04.DataSourceIndex = 0
        NDND04.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND04.Location = New System.Drawing.Point(163, 334)
        NDND04.MaxLength = 32767
        NDND04.Name = "NDND04"
        NDND04.NumDecimali = 2
        NDND04.Size = New System.Drawing.Size(48, 23)
        NDND04.TabIndex = 21
        NDND04.Tag = Nothing
        NDND04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND04.TooltipIntestazione = Nothing
        NDND04.TooltipTesto = Nothing
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label31.Location = New System.Drawing.Point(9, 315)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(74, 14)
        Label31.TabIndex = 56
        Label31.Text = "GIORNI FERIE"
        '
        'NDND03
        '
        NDND03.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND03.DataMember = "ND03"
        NDND03.DataSource = Nothing
        NDND03.DataSourceIndex = 0
        NDND03.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND03.Location = New System.Drawing.Point(163, 311)
        NDND03.MaxLength = 32767
        NDND03.Name = "NDND03"
        NDND03.NumDecimali = 2
        NDND03.Size = New System.Drawing.Size(48, 23)
        NDND03.TabIndex = 20
        NDND03.Tag = Nothing
        NDND03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND03.TooltipIntestazione = Nothing
        NDND03.TooltipTesto = Nothing
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label30.Location = New System.Drawing.Point(9, 292)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(86, 14)
        Label30.TabIndex = 54
        Label30.Text = "GIORNI FESTIVI"
        '
        'NDND02
        '
        NDND02.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND02.DataMember = "ND02"
        NDND02.DataSource = Nothing
        NDND02.DataSourceIndex = 0
        NDND02.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND02.Location = New System.Drawing.Point(163, 288)
        NDND02.MaxLength = 32767
        NDND02.Name = "NDND02"
        NDND02.NumDecimali = 2
        NDND02.Size = New System.Drawing.Size(48, 23)
        NDND02.TabIndex = 19
        NDND02.Tag = Nothing
        NDND02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND02.TooltipIntestazione = Nothing
        NDND02.TooltipTesto = Nothing
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label29.Location = New System.Drawing.Point(9, 269)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(100, 14)
        Label29.TabIndex = 52
        Label29.Text = "GIORNI LAVORATI"
        '
        'NDND01
        '
        NDND01.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        NDND01.DataMember = "ND01"
        NDND01.DataSource = Nothing
        NDND01.DataSourceIndex = 0
        NDND01.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        NDND01.Location = New System.Drawing.Point(163, 265)
        NDND01.MaxLength = 32767
        NDND01.Name = "NDND01"
        NDND01.NumDecimali = 2
        NDND01.Size = New System.Drawing.Size(48, 23)
        NDND01.TabIndex = 18
        NDND01.Tag = Nothing
        NDND01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NDND01.TooltipIntestazione = Nothing
        NDND01.TooltipTesto = Nothing
        '
        'Label28
        '
        Label28.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label28.ForeColor = System.Drawing.Color.Black
        Label28.Location = New System.Drawing.Point(217, 243)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(406, 19)
        Label28.TabIndex = 50
        Label28.Text = "RETRIBUZIONI"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Label27.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label27.ForeColor = System.Drawing.Color.Black
        Label27.Location = New System.Drawing.Point(9, 243)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(202, 19)
        Label27.TabIndex = 49
        Label27.Text = "GIORNATE"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Label26.BackColor = System.Drawing.Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label26.ForeColor = System.Drawing.Color.White
        Label26.Location = New System.Drawing.Point(0, 221)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(623, 19)
        Label26.TabIndex = 48
        Label26.Text = "CALCOLO RETRIBUZIONE MEDIA GIORNALIERA"
        Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label24.Location = New System.Drawing.Point(633, 152)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(22, 14)
        Label24.TabIndex = 47
        Label24.Text = "AL"
        '
        'DTDT16
        '
        DTDT16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        DTDT16.DataMember = "DT16"
        DTDT16.DataSource = Nothing
        DTDT16.DataSourceIndex = 0
        DTDT16.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        DTDT16.Location = New System.Drawing.Point(661, 148)
        DTDT16.MaxLength = 10
        DTDT16.Name = "DTDT16"
        DTDT16.Size = New System.Drawing.Size(76, 23)
        DTDT16.TabIndex = 46
        DTDT16.Tag = Nothing
        DTDT16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        DTDT16.TooltipIntestazione = "DATA"
        DTDT16.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label25.Location = New System.Drawing.Point(515, 152)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(29, 14)
        Label25.TabIndex = 45
        Label25.Text = "DAL"
        '
        'DTDT15
        '
        DTDT15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        DTDT15.DataMember = "DT15"
        DTDT15.DataSource = Nothing
        DTDT15.DataSourceIndex = 0
        DTDT15.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        DTDT15.Location = New System.Drawing.Point(550, 148)
        DTDT15.MaxLength = 10
        DTDT15.Name = "DTDT15"
        DTDT15.Size = New System.Drawing.Size(76, 23)
        DTDT15.TabIndex = 44
        DTDT15.Tag = Nothing
        DTDT15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        DTDT15.TooltipIntestazione = "DATA"
        DTDT15.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label20.Location = New System.Drawing.Point(633, 128)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(22, 14)
        Label20.TabIndex = 43
        Label20.Text = "AL"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label21.Location = New System.Drawing.Point(633, 104)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(22, 14)
        Label21.TabIndex = 42
        Label21.Text = "AL"
        '
        'DTDT14
        '
        DTDT14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        DTDT14.DataMember = "DT14"
        DTDT14.DataSource = Nothing
        DTDT14.DataSourceIndex = 0
        DTDT14.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        DTDT14.Location = New System.Drawing.Point(661, 124)
        DTDT14.MaxLength = 10
        DTDT14.Name = "DTDT14"
        DTDT14.Size = New System.Drawing.Size(76, 23)
        DTDT14.TabIndex = 41
        DTDT14.Tag = Nothing
        DTDT14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        DTDT14.TooltipIntestazione = "DATA"
        DTDT14.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT12
        '
        DTDT12.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        DTDT12.DataMember = "DT12"
        DTDT12.DataSource = Nothing
        DTDT12.DataSourceIndex = 0
        DTDT12.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        DTDT12.Location = New System.Drawing.Point(661, 100)
        DTDT12.MaxLength = 10
        DTDT12.Name = "DTDT12"
        DTDT12.Size = New System.Drawing.Size(76, 23)
        DTDT12.TabIndex = 40
        DTDT12.Tag = Nothing
        DTDT12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        DTDT12.TooltipIntestazione = "DATA"
        DTDT12.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label22.Location = New System.Drawing.Point(633, 80)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(22, 14)
        Label22.TabIndex = 39
        Label22.Text = "AL"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label23.Location = New System.Drawing.Point(633, 56)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(22, 14)
        Label23.TabIndex = 38
        Label23.Text = "AL"
        '
        'DTDT10
        '
        DTDT10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        DTDT10.DataMember = "DT10"
        DTDT10.DataSource = Nothing
        DTDT10.DataSourceIndex = 0
        DTDT10.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        DTDT10.Location = New System.Drawing.Point(661, 76)
        DTDT10.MaxLength = 10
        DTDT10.Name = "DTDT10"
        DTDT10.Size = New System.Drawing.Size(76, 23)
        DTDT10.TabIndex = 37
        DTDT10.Tag = Nothing
        DTDT10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        DTDT10.TooltipIntestazione = "DATA"
        DTDT10.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT08
        '
        DTDT08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        DTDT08.DataMember = "DT08"
        DTDT08.DataSource = Nothing
        DTDT08.DataSourceIndex = 0
        DTDT08.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        DTDT08.Location = New System.Drawing.Point(661, 52)
        DTDT08.MaxLength = 10
        DTDT08.Name = "DTDT08"
        DTDT08.Size = New System.Drawing.Size(76, 23)
        DTDT08.TabIndex = 36
        DTDT08.Tag = Nothing
        DTDT08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        DTDT08.TooltipIntestazione = "DATA"
        DTDT08.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label18.Location = New System.Drawing.Point(515, 128)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(29, 14)
        Label18.TabIndex = 35
        Label18.Text = "DAL"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Label19.Location = New System.Drawing.Point(515, 104)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(29, 14)
        Label19.TabIndex = 34
        Label19.Text = "DAL"
        '
        'DTDT13
        '
        DTDT13.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        DTDT13.DataMember = "DT13"
    End Sub

End Class
