Partial Class frmMalattia
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'NDND55
        '
        Me.NDND55.Name = "NDND55"
        Me.NDND55.Size = New System.Drawing.Size(90, 23)
        Me.NDND55.TabIndex = 146
        Me.NDND55.Tag = Nothing
        Me.NDND55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND55.TooltipIntestazione = Nothing
        Me.NDND55.TooltipTesto = Nothing
        '
        'NDND52
        '
        Me.NDND52.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND52.DataMember = "ND52"
        Me.NDND52.DataSource = Nothing
        Me.NDND52.DataSourceIndex = 0
        Me.NDND52.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND52.Location = New System.Drawing.Point(870, 645)
        Me.NDND52.MaxLength = 32767
        Me.NDND52.Name = "NDND52"
        Me.NDND52.NumDecimali = 2
        Me.NDND52.Size = New System.Drawing.Size(45, 23)
        Me.NDND52.TabIndex = 145
        Me.NDND52.Tag = Nothing
        Me.NDND52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND52.TooltipIntestazione = Nothing
        Me.NDND52.TooltipTesto = Nothing
        '
        'TNTN37
        '
        Me.TNTN37.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN37.DataMember = "TN37"
        Me.TNTN37.DataSource = Nothing
        Me.TNTN37.DataSourceIndex = 0
        Me.TNTN37.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN37.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN37.Location = New System.Drawing.Point(818, 645)
        Me.TNTN37.MaxLength = 32767
        Me.TNTN37.Name = "TNTN37"
        Me.TNTN37.Size = New System.Drawing.Size(45, 23)
        Me.TNTN37.TabIndex = 144
        Me.TNTN37.Tag = Nothing
        Me.TNTN37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TNTN37.TooltipIntestazione = Nothing
        Me.TNTN37.TooltipTesto = Nothing
        '
        'DTDT55
        '
        Me.DTDT55.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT55.DataMember = "DT55"
        Me.DTDT55.DataSource = Nothing
        Me.DTDT55.DataSourceIndex = 0
        Me.DTDT55.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT55.Location = New System.Drawing.Point(736, 645)
        Me.DTDT55.MaxLength = 10
        Me.DTDT55.Name = "DTDT55"
        Me.DTDT55.Size = New System.Drawing.Size(76, 23)
        Me.DTDT55.TabIndex = 143
        Me.DTDT55.Tag = Nothing
        Me.DTDT55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT55.TooltipIntestazione = "DATA"
        Me.DTDT55.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT54
        '
        Me.DTDT54.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT54.DataMember = "DT54"
        Me.DTDT54.DataSource = Nothing
        Me.DTDT54.DataSourceIndex = 0
        Me.DTDT54.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT54.Location = New System.Drawing.Point(653, 645)
        Me.DTDT54.MaxLength = 10
        Me.DTDT54.Name = "DTDT54"
        Me.DTDT54.Size = New System.Drawing.Size(76, 23)
        Me.DTDT54.TabIndex = 142
        Me.DTDT54.Tag = Nothing
        Me.DTDT54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT54.TooltipIntestazione = "DATA"
        Me.DTDT54.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(653, 623)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(159, 19)
        Me.Label66.TabIndex = 215
        Me.Label66.Text = "INTEGRAZIONE FESTIVITA'"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NDND40
        '
        Me.NDND40.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND40.DataMember = "ND40"
        Me.NDND40.DataSource = Nothing
        Me.NDND40.DataSourceIndex = 0
        Me.NDND40.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND40.Location = New System.Drawing.Point(1050, 599)
        Me.NDND40.MaxLength = 32767
        Me.NDND40.Name = "NDND40"
        Me.NDND40.NumDecimali = 2
        Me.NDND40.Size = New System.Drawing.Size(90, 23)
        Me.NDND40.TabIndex = 141
        Me.NDND40.Tag = Nothing
        Me.NDND40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND40.TooltipIntestazione = Nothing
        Me.NDND40.TooltipTesto = Nothing
        '
        'NDND39
        '
        Me.NDND39.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND39.DataMember = "ND39"
        Me.NDND39.DataSource = Nothing
        Me.NDND39.DataSourceIndex = 0
        Me.NDND39.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND39.Location = New System.Drawing.Point(951, 599)
        Me.NDND39.MaxLength = 32767
        Me.NDND39.Name = "NDND39"
        Me.NDND39.Size = New System.Drawing.Size(90, 23)
        Me.NDND39.TabIndex = 140
        Me.NDND39.Tag = Nothing
        Me.NDND39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND39.TooltipIntestazione = Nothing
        Me.NDND39.TooltipTesto = Nothing
        '
        'NDND50
        '
        Me.NDND50.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND50.DataMember = "ND50"
        Me.NDND50.DataSource = Nothing
        Me.NDND50.DataSourceIndex = 0
        Me.NDND50.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND50.Location = New System.Drawing.Point(870, 599)
        Me.NDND50.MaxLength = 32767
        Me.NDND50.Name = "NDND50"
        Me.NDND50.NumDecimali = 2
        Me.NDND50.Size = New System.Drawing.Size(45, 23)
        Me.NDND50.TabIndex = 139
        Me.NDND50.Tag = Nothing
        Me.NDND50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND50.TooltipIntestazione = Nothing
        Me.NDND50.TooltipTesto = Nothing
        '
        'TNTN36
        '
        Me.TNTN36.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN36.DataMember = "TN36"
        Me.TNTN36.DataSource = Nothing
        Me.TNTN36.DataSourceIndex = 0
        Me.TNTN36.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN36.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN36.Location = New System.Drawing.Point(818, 599)
        Me.TNTN36.MaxLength = 32767
        Me.TNTN36.Name = "TNTN36"
        Me.TNTN36.Size = New System.Drawing.Size(45, 23)
        Me.TNTN36.TabIndex = 138
        Me.TNTN36.Tag = Nothing
        Me.TNTN36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TNTN36.TooltipIntestazione = Nothing
        Me.TNTN36.TooltipTesto = Nothing
        '
        'DTDT53
        '
        Me.DTDT53.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT53.DataMember = ""
        Me.DTDT53.DataSource = Nothing
        Me.DTDT53.DataSourceIndex = 0
        Me.DTDT53.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT53.Location = New System.Drawing.Point(736, 599)
        Me.DTDT53.MaxLength = 10
        Me.DTDT53.Name = "DTDT53"
        Me.DTDT53.Size = New System.Drawing.Size(76, 23)
        Me.DTDT53.TabIndex = 137
        Me.DTDT53.Tag = Nothing
        Me.DTDT53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT53.TooltipIntestazione = "DATA"
        Me.DTDT53.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT52
        '
        Me.DTDT52.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT52.DataMember = ""
        Me.DTDT52.DataSource = Nothing
        Me.DTDT52.DataSourceIndex = 0
        Me.DTDT52.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT52.Location = New System.Drawing.Point(653, 599)
        Me.DTDT52.MaxLength = 10
        Me.DTDT52.Name = "DTDT52"
        Me.DTDT52.Size = New System.Drawing.Size(76, 23)
        Me.DTDT52.TabIndex = 136
        Me.DTDT52.Tag = Nothing
        Me.DTDT52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT52.TooltipIntestazione = "DATA"
        Me.DTDT52.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'NDND38
        '
        Me.NDND38.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND38.DataMember = "ND38"
        Me.NDND38.DataSource = Nothing
        Me.NDND38.DataSourceIndex = 0
        Me.NDND38.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND38.Location = New System.Drawing.Point(1050, 576)
        Me.NDND38.MaxLength = 32767
        Me.NDND38.Name = "NDND38"
        Me.NDND38.NumDecimali = 2
        Me.NDND38.Size = New System.Drawing.Size(90, 23)
        Me.NDND38.TabIndex = 135
        Me.NDND38.Tag = Nothing
        Me.NDND38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND38.TooltipIntestazione = Nothing
        Me.NDND38.TooltipTesto = Nothing
        '
        'NDND37
        '
        Me.NDND37.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND37.DataMember = "ND37"
        Me.NDND37.DataSource = Nothing
        Me.NDND37.DataSourceIndex = 0
        Me.NDND37.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND37.Location = New System.Drawing.Point(951, 576)
        Me.NDND37.MaxLength = 32767
        Me.NDND37.Name = "NDND37"
        Me.NDND37.Size = New System.Drawing.Size(90, 23)
        Me.NDND37.TabIndex = 134
        Me.NDND37.Tag = Nothing
        Me.NDND37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND37.TooltipIntestazione = Nothing
        Me.NDND37.TooltipTesto = Nothing
        '
        'NDND49
        '
        Me.NDND49.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND49.DataMember = "ND49"
        Me.NDND49.DataSource = Nothing
        Me.NDND49.DataSourceIndex = 0
        Me.NDND49.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND49.Location = New System.Drawing.Point(870, 576)
        Me.NDND49.MaxLength = 32767
        Me.NDND49.Name = "NDND49"
        Me.NDND49.NumDecimali = 2
        Me.NDND49.Size = New System.Drawing.Size(45, 23)
        Me.NDND49.TabIndex = 133
        Me.NDND49.Tag = Nothing
        Me.NDND49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND49.TooltipIntestazione = Nothing
        Me.NDND49.TooltipTesto = Nothing
        '
        'TNTN34
        '
        Me.TNTN34.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN34.DataMember = "TN34"
        Me.TNTN34.DataSource = Nothing
        Me.TNTN34.DataSourceIndex = 0
        Me.TNTN34.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN34.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN34.Location = New System.Drawing.Point(818, 576)
        Me.TNTN34.MaxLength = 32767
        Me.TNTN34.Name = "TNTN34"
        Me.TNTN34.Size = New System.Drawing.Size(45, 23)
        Me.TNTN34.TabIndex = 132
        Me.TNTN34.Tag = Nothing
        Me.TNTN34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TNTN34.TooltipIntestazione = Nothing
        Me.TNTN34.TooltipTesto = Nothing
        '
        'DTDT51
        '
        Me.DTDT51.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT51.DataMember = "DT51"
        Me.DTDT51.DataSource = Nothing
        Me.DTDT51.DataSourceIndex = 0
        Me.DTDT51.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT51.Location = New System.Drawing.Point(736, 576)
        Me.DTDT51.MaxLength = 10
        Me.DTDT51.Name = "DTDT51"
        Me.DTDT51.Size = New System.Drawing.Size(76, 23)
        Me.DTDT51.TabIndex = 131
        Me.DTDT51.Tag = Nothing
        Me.DTDT51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT51.TooltipIntestazione = "DATA"
        Me.DTDT51.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT50
        '
        Me.DTDT50.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT50.DataMember = "DT50"
        Me.DTDT50.DataSource = Nothing
        Me.DTDT50.DataSourceIndex = 0
        Me.DTDT50.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT50.Location = New System.Drawing.Point(653, 576)
        Me.DTDT50.MaxLength = 10
        Me.DTDT50.Name = "DTDT50"
        Me.DTDT50.Size = New System.Drawing.Size(76, 23)
        Me.DTDT50.TabIndex = 130
        Me.DTDT50.Tag = Nothing
        Me.DTDT50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT50.TooltipIntestazione = "DATA"
        Me.DTDT50.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'NDND36
        '
        Me.NDND36.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND36.DataMember = "ND36"
        Me.NDND36.DataSource = Nothing
        Me.NDND36.DataSourceIndex = 0
        Me.NDND36.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND36.Location = New System.Drawing.Point(1050, 553)
        Me.NDND36.MaxLength = 32767
        Me.NDND36.Name = "NDND36"
        Me.NDND36.NumDecimali = 2
        Me.NDND36.Size = New System.Drawing.Size(90, 23)
        Me.NDND36.TabIndex = 129
        Me.NDND36.Tag = Nothing
        Me.NDND36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND36.TooltipIntestazione = Nothing
        Me.NDND36.TooltipTesto = Nothing
        '
        'NDND35
        '
        Me.NDND35.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND35.DataMember = "ND35"
        Me.NDND35.DataSource = Nothing
        Me.NDND35.DataSourceIndex = 0
        Me.NDND35.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND35.Location = New System.Drawing.Point(951, 553)
        Me.NDND35.MaxLength = 32767
        Me.NDND35.Name = "NDND35"
        Me.NDND35.Size = New System.Drawing.Size(90, 23)
        Me.NDND35.TabIndex = 128
        Me.NDND35.Tag = Nothing
        Me.NDND35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND35.TooltipIntestazione = Nothing
        Me.NDND35.TooltipTesto = Nothing
        '
        'NDND48
        '
        Me.NDND48.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND48.DataMember = "ND48"
        Me.NDND48.DataSource = Nothing
        Me.NDND48.DataSourceIndex = 0
        Me.NDND48.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND48.Location = New System.Drawing.Point(870, 553)
        Me.NDND48.MaxLength = 32767
        Me.NDND48.Name = "NDND48"
        Me.NDND48.NumDecimali = 2
        Me.NDND48.Size = New System.Drawing.Size(45, 23)
        Me.NDND48.TabIndex = 127
        Me.NDND48.Tag = Nothing
        Me.NDND48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND48.TooltipIntestazione = Nothing
        Me.NDND48.TooltipTesto = Nothing
        '
        'TNTN32
        '
        Me.TNTN32.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN32.DataMember = "TN32"
        Me.TNTN32.DataSource = Nothing
        Me.TNTN32.DataSourceIndex = 0
        Me.TNTN32.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN32.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN32.Location = New System.Drawing.Point(818, 553)
        Me.TNTN32.MaxLength = 32767
        Me.TNTN32.Name = "TNTN32"
        Me.TNTN32.Size = New System.Drawing.Size(45, 23)
        Me.TNTN32.TabIndex = 126
        Me.TNTN32.Tag = Nothing
        Me.TNTN32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TNTN32.TooltipIntestazione = Nothing
        Me.TNTN32.TooltipTesto = Nothing
        '
        'DTDT49
        '
        Me.DTDT49.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT49.DataMember = "DT49"
        Me.DTDT49.DataSource = Nothing
        Me.DTDT49.DataSourceIndex = 0
        Me.DTDT49.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT49.Location = New System.Drawing.Point(736, 553)
        Me.DTDT49.MaxLength = 10
        Me.DTDT49.Name = "DTDT49"
        Me.DTDT49.Size = New System.Drawing.Size(76, 23)
        Me.DTDT49.TabIndex = 125
        Me.DTDT49.Tag = Nothing
        Me.DTDT49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT49.TooltipIntestazione = "DATA"
        Me.DTDT49.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT48
        '
        Me.DTDT48.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT48.DataMember = "DT48"
        Me.DTDT48.DataSource = Nothing
        Me.DTDT48.DataSourceIndex = 0
        Me.DTDT48.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT48.Location = New System.Drawing.Point(653, 553)
        Me.DTDT48.MaxLength = 10
        Me.DTDT48.Name = "DTDT48"
        Me.DTDT48.Size = New System.Drawing.Size(76, 23)
        Me.DTDT48.TabIndex = 124
        Me.DTDT48.Tag = Nothing
        Me.DTDT48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT48.TooltipIntestazione = "DATA"
        Me.DTDT48.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(653, 530)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(159, 19)
        Me.Label65.TabIndex = 196
        Me.Label65.Text = "INTEGRAZIONE PERIODO"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TNTN31
        '
        Me.TNTN31.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN31.DataMember = "TN31"
        Me.TNTN31.DataSource = Nothing
        Me.TNTN31.DataSourceIndex = 0
        Me.TNTN31.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN31.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN31.Location = New System.Drawing.Point(1155, 507)
        Me.TNTN31.MaxLength = 32767
        Me.TNTN31.Name = "TNTN31"
        Me.TNTN31.Size = New System.Drawing.Size(58, 23)
        Me.TNTN31.TabIndex = 123
        Me.TNTN31.Tag = Nothing
        Me.TNTN31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TNTN31.TooltipIntestazione = Nothing
        Me.TNTN31.TooltipTesto = Nothing
        '
        'NDND34
        '
        Me.NDND34.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND34.DataMember = "ND34"
        Me.NDND34.DataSource = Nothing
        Me.NDND34.DataSourceIndex = 0
        Me.NDND34.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND34.Location = New System.Drawing.Point(1050, 507)
        Me.NDND34.MaxLength = 32767
        Me.NDND34.Name = "NDND34"
        Me.NDND34.NumDecimali = 2
        Me.NDND34.Size = New System.Drawing.Size(90, 23)
        Me.NDND34.TabIndex = 122
        Me.NDND34.Tag = Nothing
        Me.NDND34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND34.TooltipIntestazione = Nothing
        Me.NDND34.TooltipTesto = Nothing
        '
        'NDND33
        '
        Me.NDND33.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND33.DataMember = "ND33"
        Me.NDND33.DataSource = Nothing
        Me.NDND33.DataSourceIndex = 0
        Me.NDND33.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND33.Location = New System.Drawing.Point(951, 507)
        Me.NDND33.MaxLength = 32767
        Me.NDND33.Name = "NDND33"
        Me.NDND33.Size = New System.Drawing.Size(90, 23)
        Me.NDND33.TabIndex = 121
        Me.NDND33.Tag = Nothing
        Me.NDND33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND33.TooltipIntestazione = Nothing
        Me.NDND33.TooltipTesto = Nothing
        '
        'NDND47
        '
        Me.NDND47.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND47.DataMember = "ND47"
        Me.NDND47.DataSource = Nothing
        Me.NDND47.DataSourceIndex = 0
        Me.NDND47.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND47.Location = New System.Drawing.Point(870, 507)
        Me.NDND47.MaxLength = 32767
        Me.NDND47.Name = "NDND47"
        Me.NDND47.NumDecimali = 2
        Me.NDND47.Size = New System.Drawing.Size(45, 23)
        Me.NDND47.TabIndex = 120
        Me.NDND47.Tag = Nothing
        Me.NDND47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND47.TooltipIntestazione = Nothing
        Me.NDND47.TooltipTesto = Nothing
        '
        'TNTN30
        '
        Me.TNTN30.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN30.DataMember = "TN30"
        Me.TNTN30.DataSource = Nothing
        Me.TNTN30.DataSourceIndex = 0
        Me.TNTN30.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN30.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN30.Location = New System.Drawing.Point(818, 507)
        Me.TNTN30.MaxLength = 32767
        Me.TNTN30.Name = "TNTN30"
        Me.TNTN30.Size = New System.Drawing.Size(45, 23)
        Me.TNTN30.TabIndex = 119
        Me.TNTN30.Tag = Nothing
        Me.TNTN30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TNTN30.TooltipIntestazione = Nothing
        Me.TNTN30.TooltipTesto = Nothing
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label63.Location = New System.Drawing.Point(1067, 490)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(57, 14)
        Me.Label63.TabIndex = 189
        Me.Label63.Text = "IMPORTO"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label62.Location = New System.Drawing.Point(948, 490)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(97, 14)
        Me.Label62.TabIndex = 188
        Me.Label62.Text = "COMPENSO UNIT."
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label61.Location = New System.Drawing.Point(871, 490)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(47, 14)
        Me.Label61.TabIndex = 187
        Me.Label61.Text = "ORE/GG"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label60.Location = New System.Drawing.Point(823, 490)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(35, 14)
        Me.Label60.TabIndex = 186
        Me.Label60.Text = "%INT."
        '
        'DTDT47
        '
        Me.DTDT47.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT47.DataMember = "DT47"
        Me.DTDT47.DataSource = Nothing
        Me.DTDT47.DataSourceIndex = 0
        Me.DTDT47.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT47.Location = New System.Drawing.Point(736, 507)
        Me.DTDT47.MaxLength = 10
        Me.DTDT47.Name = "DTDT47"
        Me.DTDT47.Size = New System.Drawing.Size(76, 23)
        Me.DTDT47.TabIndex = 118
        Me.DTDT47.Tag = Nothing
        Me.DTDT47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT47.TooltipIntestazione = "DATA"
        Me.DTDT47.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT46
        '
        Me.DTDT46.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT46.DataMember = "DT46"
        Me.DTDT46.DataSource = Nothing
        Me.DTDT46.DataSourceIndex = 0
        Me.DTDT46.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT46.Location = New System.Drawing.Point(653, 507)
        Me.DTDT46.MaxLength = 10
        Me.DTDT46.Name = "DTDT46"
        Me.DTDT46.Size = New System.Drawing.Size(76, 23)
        Me.DTDT46.TabIndex = 117
        Me.DTDT46.Tag = Nothing
        Me.DTDT46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT46.TooltipIntestazione = "DATA"
        Me.DTDT46.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label58.Location = New System.Drawing.Point(763, 490)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(22, 14)
        Me.Label58.TabIndex = 183
        Me.Label58.Text = "AL"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label59.Location = New System.Drawing.Point(677, 490)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 14)
        Me.Label59.TabIndex = 182
        Me.Label59.Text = "DAL"
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(653, 471)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(159, 19)
        Me.Label57.TabIndex = 181
        Me.Label57.Text = "CARENZA"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(653, 450)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(560, 19)
        Me.Label56.TabIndex = 180
        Me.Label56.Text = "CALCOLO INTEGRAZIONE AZIENDA"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(449, 811)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(76, 19)
        Me.Label55.TabIndex = 179
        Me.Label55.Text = "TOTALE"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NDND32
        '
        Me.NDND32.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND32.DataMember = "ND32"
        Me.NDND32.DataSource = Nothing
        Me.NDND32.DataSourceIndex = 0
        Me.NDND32.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND32.Location = New System.Drawing.Point(533, 809)
        Me.NDND32.MaxLength = 32767
        Me.NDND32.Name = "NDND32"
        Me.NDND32.NumDecimali = 2
        Me.NDND32.Size = New System.Drawing.Size(90, 23)
        Me.NDND32.TabIndex = 116
        Me.NDND32.Tag = Nothing
        Me.NDND32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND32.TooltipIntestazione = Nothing
        Me.NDND32.TooltipTesto = Nothing
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label54.Location = New System.Drawing.Point(9, 788)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(29, 14)
        Me.Label54.TabIndex = 177
        Me.Label54.Text = "13 - "
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label53.Location = New System.Drawing.Point(9, 768)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(29, 14)
        Me.Label53.TabIndex = 176
        Me.Label53.Text = "12 - "
        '
        'TXTX02
        '
        Me.TXTX02.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TXTX02.DataMember = "TX02"
        Me.TXTX02.DataSource = Nothing
        Me.TXTX02.DataSourceIndex = 0
        Me.TXTX02.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXTX02.Location = New System.Drawing.Point(44, 785)
        Me.TXTX02.MaxLength = 32767
        Me.TXTX02.Name = "TXTX02"
        Me.TXTX02.Size = New System.Drawing.Size(187, 23)
        Me.TXTX02.TabIndex = 110
        Me.TXTX02.Tag = Nothing
        Me.TXTX02.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXTX02.TooltipIntestazione = Nothing
        Me.TXTX02.TooltipTesto = Nothing
        '
        'TXTX01
        '
        Me.TXTX01.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TXTX01.DataMember = "TX01"
        Me.TXTX01.DataSource = Nothing
        Me.TXTX01.DataSourceIndex = 0
        Me.TXTX01.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TXTX01.Location = New System.Drawing.Point(44, 762)
        Me.TXTX01.MaxLength = 32767
        Me.TXTX01.Name = "TXTX01"
        Me.TXTX01.Size = New System.Drawing.Size(187, 23)
        Me.TXTX01.TabIndex = 104
        Me.TXTX01.Tag = Nothing
        Me.TXTX01.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TXTX01.TooltipIntestazione = Nothing
        Me.TXTX01.TooltipTesto = Nothing
        '
        'NDND31
        '
        Me.NDND31.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND31.DataMember = "ND31"
        Me.NDND31.DataSource = Nothing
        Me.NDND31.DataSourceIndex = 0
        Me.NDND31.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND31.Location = New System.Drawing.Point(533, 785)
        Me.NDND31.MaxLength = 32767
        Me.NDND31.Name = "NDND31"
        Me.NDND31.NumDecimali = 2
        Me.NDND31.Size = New System.Drawing.Size(90, 23)
        Me.NDND31.TabIndex = 115
        Me.NDND31.Tag = Nothing
        Me.NDND31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND31.TooltipIntestazione = Nothing
        Me.NDND31.TooltipTesto = Nothing
        '
        'NDND30
        '
        Me.NDND30.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.NDND30.DataMember = "ND30"
        Me.NDND30.DataSource = Nothing
        Me.NDND30.DataSourceIndex = 0
        Me.NDND30.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NDND30.Location = New System.Drawing.Point(533, 762)
        Me.NDND30.MaxLength = 32767
        Me.NDND30.Name = "NDND30"
        Me.NDND30.NumDecimali = 2
        Me.NDND30.Size = New System.Drawing.Size(90, 23)
        Me.NDND30.TabIndex = 109
        Me.NDND30.Tag = Nothing
        Me.NDND30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDND30.TooltipIntestazione = Nothing
        Me.NDND30.TooltipTesto = Nothing
        '
        'DTDT43
        '
        Me.DTDT43.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT43.DataMember = "DT43"
        Me.DTDT43.DataSource = Nothing
        Me.DTDT43.DataSourceIndex = 0
        Me.DTDT43.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT43.Location = New System.Drawing.Point(449, 785)
        Me.DTDT43.MaxLength = 10
        Me.DTDT43.Name = "DTDT43"
        Me.DTDT43.Size = New System.Drawing.Size(76, 23)
        Me.DTDT43.TabIndex = 114
        Me.DTDT43.Tag = Nothing
        Me.DTDT43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT43.TooltipIntestazione = "DATA"
        Me.DTDT43.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT41
        '
        Me.DTDT41.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT41.DataMember = "DT41"
        Me.DTDT41.DataSource = Nothing
        Me.DTDT41.DataSourceIndex = 0
        Me.DTDT41.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT41.Location = New System.Drawing.Point(449, 762)
        Me.DTDT41.MaxLength = 10
        Me.DTDT41.Name = "DTDT41"
        Me.DTDT41.Size = New System.Drawing.Size(76, 23)
        Me.DTDT41.TabIndex = 108
        Me.DTDT41.Tag = Nothing
        Me.DTDT41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT41.TooltipIntestazione = "DATA"
        Me.DTDT41.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT42
        '
        Me.DTDT42.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT42.DataMember = "DT42"
        Me.DTDT42.DataSource = Nothing
        Me.DTDT42.DataSourceIndex = 0
        Me.DTDT42.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT42.Location = New System.Drawing.Point(367, 785)
        Me.DTDT42.MaxLength = 10
        Me.DTDT42.Name = "DTDT42"
        Me.DTDT42.Size = New System.Drawing.Size(76, 23)
        Me.DTDT42.TabIndex = 113
        Me.DTDT42.Tag = Nothing
        Me.DTDT42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT42.TooltipIntestazione = "DATA"
        Me.DTDT42.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'DTDT40
        '
        Me.DTDT40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DTDT40.DataMember = "DT40"
        Me.DTDT40.DataSource = Nothing
        Me.DTDT40.DataSourceIndex = 0
        Me.DTDT40.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTDT40.Location = New System.Drawing.Point(367, 762)
        Me.DTDT40.MaxLength = 10
        Me.DTDT40.Name = "DTDT40"
        Me.DTDT40.Size = New System.Drawing.Size(76, 23)
        Me.DTDT40.TabIndex = 107
        Me.DTDT40.Tag = Nothing
        Me.DTDT40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DTDT40.TooltipIntestazione = "DATA"
        Me.DTDT40.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        '
        'TNTN27
        '
        Me.TNTN27.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN27.DataMember = "TN27"
        Me.TNTN27.DataSource = Nothing
        Me.TNTN27.DataSourceIndex = 0
        Me.TNTN27.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN27.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN27.Location = New System.Drawing.Point(303, 785)
        Me.TNTN27.MaxLength = 32767
        Me.TNTN27.Name = "TNTN27"
        Me.TNTN27.Size = New System.Drawing.Size(58, 23)
        Me.TNTN27.TabIndex = 112
        Me.TNTN27.Tag = Nothing
        Me.TNTN27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TNTN27.TooltipIntestazione = Nothing
        Me.TNTN27.TooltipTesto = Nothing
        '
        'TNTN25
        '
        Me.TNTN25.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN25.DataMember = "TN25"
        Me.TNTN25.DataSource = Nothing
        Me.TNTN25.DataSourceIndex = 0
        Me.TNTN25.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN25.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN25.Location = New System.Drawing.Point(303, 762)
        Me.TNTN25.MaxLength = 32767
        Me.TNTN25.Name = "TNTN25"
        Me.TNTN25.Size = New System.Drawing.Size(58, 23)
        Me.TNTN25.TabIndex = 106
        Me.TNTN25.Tag = Nothing
        Me.TNTN25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TNTN25.TooltipIntestazione = Nothing
        Me.TNTN25.TooltipTesto = Nothing
        '
        'TNTN26
        '
        Me.TNTN26.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN26.DataMember = "TN26"
        Me.TNTN26.DataSource = Nothing
        Me.TNTN26.DataSourceIndex = 0
        Me.TNTN26.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN26.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN26.Location = New System.Drawing.Point(237, 785)
        Me.TNTN26.MaxLength = 32767
        Me.TNTN26.Name = "TNTN26"
        Me.TNTN26.Size = New System.Drawing.Size(58, 23)
        Me.TNTN26.TabIndex = 111
        Me.TNTN26.Tag = Nothing
        Me.TNTN26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TNTN26.TooltipIntestazione = Nothing
        Me.TNTN26.TooltipTesto = Nothing
        '
        'TNTN24
        '
        Me.TNTN24.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.TNTN24.DataMember = "TN24"
        Me.TNTN24.DataSource = Nothing
        Me.TNTN24.DataSourceIndex = 0
        Me.TNTN24.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN24.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TNTN24.Location = New System.Drawing.Point(237, 762)
        Me.TNTN24.MaxLength = 32767
        Me.TNTN24.Name = "TNTN24"
        Me.TNTN24.Size = New System.Drawing.Size(58, 23)
        Me.TNTN24.TabIndex = 105
        Me.TNTN24.Tag = Nothing
    End Sub

End Class
