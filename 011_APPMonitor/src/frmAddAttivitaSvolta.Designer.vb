<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddAttivitaSvolta
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddAttivitaSvolta))
        Me.lblAttivita = New System.Windows.Forms.Label()
        Me.groupUtente = New System.Windows.Forms.GroupBox()
        Me.cmbUser = New System.Windows.Forms.ComboBox()
        Me.GFAttivitaSvolteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.APWGEN_GF = New APP_Monitor.APWGEN_GF()
        Me.AUtentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtData = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.groupAttivita = New System.Windows.Forms.GroupBox()
        Me.numQuantita = New C1.Win.C1Input.C1NumericEdit()
        Me.txtAttivita = New System.Windows.Forms.TextBox()
        Me.cmbErogante = New System.Windows.Forms.ComboBox()
        Me.cmbAttivita = New System.Windows.Forms.ComboBox()
        Me.GFAttivitaBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New APP_Monitor.DataSet1()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkPeriodo = New C1.Win.C1Input.C1CheckBox()
        Me.cmbPeriodo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.groupDettagli = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNota = New System.Windows.Forms.TextBox()
        Me.btnSalva = New C1.Win.C1Input.C1Button()
        Me.btnResetta = New C1.Win.C1Input.C1Button()
        Me.btnAnnulla = New C1.Win.C1Input.C1Button()
        Me.groupFatturazione = New System.Windows.Forms.GroupBox()
        Me.txtDataFattura = New System.Windows.Forms.TextBox()
        Me.dateFattura = New C1.Win.C1Input.C1DateEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNumeroFattura = New System.Windows.Forms.TextBox()
        Me.chkFatturato = New C1.Win.C1Input.C1CheckBox()
        Me.groupPrezzo = New System.Windows.Forms.GroupBox()
        Me.numPrezzoStandard = New C1.Win.C1Input.C1NumericEdit()
        Me.numPrezzoListino = New C1.Win.C1Input.C1NumericEdit()
        Me.numPrezzoApplicato = New C1.Win.C1Input.C1NumericEdit()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.groupPeriodo = New System.Windows.Forms.GroupBox()
        Me.txtPeriodo = New System.Windows.Forms.TextBox()
        Me.dpData = New System.Windows.Forms.DateTimePicker()
        Me.GF_AttivitaSvolteTableAdapter = New APP_Monitor.APWGEN_GFTableAdapters.GF_AttivitaSvolteTableAdapter()
        Me.A_UtentiTableAdapter = New APP_Monitor.APWGEN_GFTableAdapters.A_UtentiTableAdapter()
        Me.GF_AttivitaTableAdapter1 = New APP_Monitor.DataSet1TableAdapters.GF_AttivitaTableAdapter()
        Me.DataSet2 = New APP_Monitor.DataSet2()
        Me.ErogantiDisponibiliBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ErogantiDisponibiliTableAdapter1 = New APP_Monitor.DataSet2TableAdapters.ErogantiDisponibiliTableAdapter()
        Me.groupUtente.SuspendLayout()
        CType(Me.GFAttivitaSvolteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.APWGEN_GF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AUtentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupAttivita.SuspendLayout()
        CType(Me.numQuantita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GFAttivitaBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPeriodo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupDettagli.SuspendLayout()
        CType(Me.btnSalva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnResetta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAnnulla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupFatturazione.SuspendLayout()
        CType(Me.dateFattura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFatturato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupPrezzo.SuspendLayout()
        CType(Me.numPrezzoStandard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPrezzoListino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPrezzoApplicato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupPeriodo.SuspendLayout()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErogantiDisponibiliBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAttivita
        '
        Me.lblAttivita.AutoSize = True
        Me.lblAttivita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAttivita.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttivita.Location = New System.Drawing.Point(12, 9)
        Me.lblAttivita.Name = "lblAttivita"
        Me.lblAttivita.Size = New System.Drawing.Size(215, 23)
        Me.lblAttivita.TabIndex = 14
        Me.lblAttivita.Text = "Aggiungi un'attività svolta"
        '
        'groupUtente
        '
        Me.groupUtente.Controls.Add(Me.cmbUser)
        Me.groupUtente.Controls.Add(Me.txtData)
        Me.groupUtente.Controls.Add(Me.Label4)
        Me.groupUtente.Controls.Add(Me.Label1)
        Me.groupUtente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.groupUtente.Location = New System.Drawing.Point(445, 45)
        Me.groupUtente.Name = "groupUtente"
        Me.groupUtente.Size = New System.Drawing.Size(292, 102)
        Me.groupUtente.TabIndex = 16
        Me.groupUtente.TabStop = False
        Me.groupUtente.Text = "Dati registrazione"
        '
        'cmbUser
        '
        Me.cmbUser.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.GFAttivitaSvolteBindingSource, "IdUtente", True))
        Me.cmbUser.DataSource = Me.AUtentiBindingSource
        Me.cmbUser.DisplayMember = "UserName"
        Me.cmbUser.Enabled = False
        Me.cmbUser.FormattingEnabled = True
        Me.cmbUser.Location = New System.Drawing.Point(110, 16)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(174, 22)
        Me.cmbUser.TabIndex = 38
        Me.cmbUser.TabStop = False
        Me.cmbUser.ValueMember = "IdUtente"
        '
        'GFAttivitaSvolteBindingSource
        '
        Me.GFAttivitaSvolteBindingSource.DataMember = "GF_AttivitaSvolte"
        Me.GFAttivitaSvolteBindingSource.DataSource = Me.APWGEN_GF
        '
        'APWGEN_GF
        '
        Me.APWGEN_GF.DataSetName = "APWGEN_GF"
        Me.APWGEN_GF.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AUtentiBindingSource
        '
        Me.AUtentiBindingSource.DataMember = "A_Utenti"
        Me.AUtentiBindingSource.DataSource = Me.APWGEN_GF
        '
        'txtData
        '
        Me.txtData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GFAttivitaSvolteBindingSource, "DataInserimento", True))
        Me.txtData.Location = New System.Drawing.Point(110, 45)
        Me.txtData.Name = "txtData"
        Me.txtData.ReadOnly = True
        Me.txtData.Size = New System.Drawing.Size(174, 22)
        Me.txtData.TabIndex = 20
        Me.txtData.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 14)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Data inserimento:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 14)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Nome utente:"
        '
        'groupAttivita
        '
        Me.groupAttivita.Controls.Add(Me.numQuantita)
        Me.groupAttivita.Controls.Add(Me.txtAttivita)
        Me.groupAttivita.Controls.Add(Me.cmbErogante)
        Me.groupAttivita.Controls.Add(Me.cmbAttivita)
        Me.groupAttivita.Controls.Add(Me.Label7)
        Me.groupAttivita.Controls.Add(Me.Label6)
        Me.groupAttivita.Controls.Add(Me.Label2)
        Me.groupAttivita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.groupAttivita.Location = New System.Drawing.Point(12, 45)
        Me.groupAttivita.Name = "groupAttivita"
        Me.groupAttivita.Size = New System.Drawing.Size(427, 102)
        Me.groupAttivita.TabIndex = 1
        Me.groupAttivita.TabStop = False
        Me.groupAttivita.Text = "Attività svolta"
        '
        'numQuantita
        '
        Me.numQuantita.Calculator.DisplayFormat = "c"
        Me.numQuantita.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.GFAttivitaSvolteBindingSource, "Quantita", True))
        Me.numQuantita.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.numQuantita.EmptyAsNull = True
        Me.numQuantita.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.numQuantita.Location = New System.Drawing.Point(83, 75)
        Me.numQuantita.Name = "numQuantita"
        Me.numQuantita.NullText = "0"
        Me.numQuantita.ShowContextMenu = False
        Me.numQuantita.Size = New System.Drawing.Size(101, 20)
        Me.numQuantita.TabIndex = 24
        Me.numQuantita.Tag = Nothing
        Me.numQuantita.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numQuantita.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'txtAttivita
        '
        Me.txtAttivita.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GFAttivitaSvolteBindingSource, "Attivita", True))
        Me.txtAttivita.Location = New System.Drawing.Point(-1000, 70)
        Me.txtAttivita.Name = "txtAttivita"
        Me.txtAttivita.Size = New System.Drawing.Size(55, 22)
        Me.txtAttivita.TabIndex = 2
        '
        'cmbErogante
        '
        Me.cmbErogante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbErogante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbErogante.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.GFAttivitaSvolteBindingSource, "CodErogante", True))
        Me.cmbErogante.DataSource = Me.ErogantiDisponibiliBindingSource1
        Me.cmbErogante.DisplayMember = "sErogante"
        Me.cmbErogante.FormattingEnabled = True
        Me.cmbErogante.Location = New System.Drawing.Point(83, 16)
        Me.cmbErogante.Name = "cmbErogante"
        Me.cmbErogante.Size = New System.Drawing.Size(299, 22)
        Me.cmbErogante.TabIndex = 1
        Me.cmbErogante.ValueMember = "CodErogante"
        '
        'cmbAttivita
        '
        Me.cmbAttivita.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbAttivita.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbAttivita.DataSource = Me.GFAttivitaBindingSource1
        Me.cmbAttivita.DisplayMember = "Descrizione"
        Me.cmbAttivita.FormattingEnabled = True
        Me.cmbAttivita.Location = New System.Drawing.Point(83, 45)
        Me.cmbAttivita.Name = "cmbAttivita"
        Me.cmbAttivita.Size = New System.Drawing.Size(299, 22)
        Me.cmbAttivita.TabIndex = 3
        Me.cmbAttivita.TabStop = False
        Me.cmbAttivita.ValueMember = "ID"
        '
        'GFAttivitaBindingSource1
        '
        Me.GFAttivitaBindingSource1.DataMember = "GF_Attivita"
        Me.GFAttivitaBindingSource1.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 14)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Attività:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 14)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Erogante:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 14)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = " Quantità:"
        '
        'chkPeriodo
        '
        Me.chkPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkPeriodo.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.GFAttivitaSvolteBindingSource, "IsPeriodo", True))
        Me.chkPeriodo.Location = New System.Drawing.Point(8, 28)
        Me.chkPeriodo.Name = "chkPeriodo"
        Me.chkPeriodo.Size = New System.Drawing.Size(196, 24)
        Me.chkPeriodo.TabIndex = 4
        Me.chkPeriodo.Text = "Relativa ad un periodo"
        Me.chkPeriodo.UseVisualStyleBackColor = True
        Me.chkPeriodo.Value = Nothing
        '
        'cmbPeriodo
        '
        Me.cmbPeriodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPeriodo.FormattingEnabled = True
        Me.cmbPeriodo.Location = New System.Drawing.Point(96, 60)
        Me.cmbPeriodo.Name = "cmbPeriodo"
        Me.cmbPeriodo.Size = New System.Drawing.Size(108, 22)
        Me.cmbPeriodo.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 14)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Periodo:"
        '
        'groupDettagli
        '
        Me.groupDettagli.Controls.Add(Me.Label8)
        Me.groupDettagli.Controls.Add(Me.txtNota)
        Me.groupDettagli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.groupDettagli.Location = New System.Drawing.Point(12, 256)
        Me.groupDettagli.Name = "groupDettagli"
        Me.groupDettagli.Size = New System.Drawing.Size(725, 140)
        Me.groupDettagli.TabIndex = 3
        Me.groupDettagli.TabStop = False
        Me.groupDettagli.Text = "Dettagli aggiuntivi"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 14)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Nota:"
        '
        'txtNota
        '
        Me.txtNota.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNota.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GFAttivitaSvolteBindingSource, "Nota", True))
        Me.txtNota.Location = New System.Drawing.Point(10, 39)
        Me.txtNota.Multiline = True
        Me.txtNota.Name = "txtNota"
        Me.txtNota.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNota.Size = New System.Drawing.Size(702, 94)
        Me.txtNota.TabIndex = 6
        '
        'btnSalva
        '
        Me.btnSalva.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalva.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnSalva.Location = New System.Drawing.Point(12, 402)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(138, 42)
        Me.btnSalva.TabIndex = 15
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = False
        '
        'btnResetta
        '
        Me.btnResetta.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnResetta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnResetta.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnResetta.Location = New System.Drawing.Point(301, 402)
        Me.btnResetta.Name = "btnResetta"
        Me.btnResetta.Size = New System.Drawing.Size(138, 42)
        Me.btnResetta.TabIndex = 16
        Me.btnResetta.Text = "Resetta"
        Me.btnResetta.UseVisualStyleBackColor = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnAnnulla.Location = New System.Drawing.Point(156, 402)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(138, 42)
        Me.btnAnnulla.TabIndex = 17
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'groupFatturazione
        '
        Me.groupFatturazione.Controls.Add(Me.txtDataFattura)
        Me.groupFatturazione.Controls.Add(Me.dateFattura)
        Me.groupFatturazione.Controls.Add(Me.Label12)
        Me.groupFatturazione.Controls.Add(Me.Label5)
        Me.groupFatturazione.Controls.Add(Me.txtNumeroFattura)
        Me.groupFatturazione.Controls.Add(Me.chkFatturato)
        Me.groupFatturazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.groupFatturazione.Location = New System.Drawing.Point(234, 153)
        Me.groupFatturazione.Name = "groupFatturazione"
        Me.groupFatturazione.Size = New System.Drawing.Size(280, 97)
        Me.groupFatturazione.TabIndex = 4
        Me.groupFatturazione.TabStop = False
        Me.groupFatturazione.Text = "Pannello fatturazione"
        '
        'txtDataFattura
        '
        Me.txtDataFattura.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GFAttivitaSvolteBindingSource, "FatturaData", True))
        Me.txtDataFattura.Enabled = False
        Me.txtDataFattura.Location = New System.Drawing.Point(116, 68)
        Me.txtDataFattura.Name = "txtDataFattura"
        Me.txtDataFattura.Size = New System.Drawing.Size(136, 22)
        Me.txtDataFattura.TabIndex = 9
        '
        'dateFattura
        '
        Me.dateFattura.Calendar.DayNameLength = 1
        Me.dateFattura.Enabled = False
        Me.dateFattura.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.dateFattura.Location = New System.Drawing.Point(116, 68)
        Me.dateFattura.Name = "dateFattura"
        Me.dateFattura.Size = New System.Drawing.Size(154, 20)
        Me.dateFattura.TabIndex = 9
        Me.dateFattura.Tag = Nothing
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 14)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Data Fattura:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 14)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Numero Fattura:"
        '
        'txtNumeroFattura
        '
        Me.txtNumeroFattura.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GFAttivitaSvolteBindingSource, "FatturaNumero", True))
        Me.txtNumeroFattura.Enabled = False
        Me.txtNumeroFattura.Location = New System.Drawing.Point(116, 42)
        Me.txtNumeroFattura.Name = "txtNumeroFattura"
        Me.txtNumeroFattura.Size = New System.Drawing.Size(154, 22)
        Me.txtNumeroFattura.TabIndex = 8
        '
        'chkFatturato
        '
        Me.chkFatturato.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkFatturato.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.GFAttivitaSvolteBindingSource, "Fatturato", True))
        Me.chkFatturato.Location = New System.Drawing.Point(10, 17)
        Me.chkFatturato.Name = "chkFatturato"
        Me.chkFatturato.Size = New System.Drawing.Size(103, 24)
        Me.chkFatturato.TabIndex = 7
        Me.chkFatturato.Text = "Fatturato"
        Me.chkFatturato.UseVisualStyleBackColor = True
        Me.chkFatturato.Value = Nothing
        '
        'groupPrezzo
        '
        Me.groupPrezzo.Controls.Add(Me.numPrezzoStandard)
        Me.groupPrezzo.Controls.Add(Me.numPrezzoListino)
        Me.groupPrezzo.Controls.Add(Me.numPrezzoApplicato)
        Me.groupPrezzo.Controls.Add(Me.Label15)
        Me.groupPrezzo.Controls.Add(Me.Label16)
        Me.groupPrezzo.Controls.Add(Me.Label17)
        Me.groupPrezzo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.groupPrezzo.Location = New System.Drawing.Point(520, 153)
        Me.groupPrezzo.Name = "groupPrezzo"
        Me.groupPrezzo.Size = New System.Drawing.Size(217, 97)
        Me.groupPrezzo.TabIndex = 5
        Me.groupPrezzo.TabStop = False
        Me.groupPrezzo.Text = "Pannello prezzo"
        '
        'numPrezzoStandard
        '
        Me.numPrezzoStandard.Calculator.DisplayFormat = "c"
        Me.numPrezzoStandard.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.GFAttivitaSvolteBindingSource, "Prezzo_Standard", True))
        Me.numPrezzoStandard.DataType = GetType(Double)
        Me.numPrezzoStandard.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoStandard.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.numPrezzoStandard.EmptyAsNull = True
        Me.numPrezzoStandard.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoStandard.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.numPrezzoStandard.Location = New System.Drawing.Point(107, 19)
        Me.numPrezzoStandard.Name = "numPrezzoStandard"
        Me.numPrezzoStandard.ReadOnly = True
        Me.numPrezzoStandard.Size = New System.Drawing.Size(101, 20)
        Me.numPrezzoStandard.TabIndex = 25
        Me.numPrezzoStandard.Tag = Nothing
        Me.numPrezzoStandard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numPrezzoListino
        '
        Me.numPrezzoListino.Calculator.DisplayFormat = "c"
        Me.numPrezzoListino.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.GFAttivitaSvolteBindingSource, "Prezzo_Listino", True))
        Me.numPrezzoListino.DataType = GetType(Double)
        Me.numPrezzoListino.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoListino.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.numPrezzoListino.EmptyAsNull = True
        Me.numPrezzoListino.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoListino.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.numPrezzoListino.Location = New System.Drawing.Point(107, 45)
        Me.numPrezzoListino.Name = "numPrezzoListino"
        Me.numPrezzoListino.ReadOnly = True
        Me.numPrezzoListino.Size = New System.Drawing.Size(101, 20)
        Me.numPrezzoListino.TabIndex = 24
        Me.numPrezzoListino.Tag = Nothing
        Me.numPrezzoListino.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numPrezzoApplicato
        '
        Me.numPrezzoApplicato.Calculator.DisplayFormat = "c"
        Me.numPrezzoApplicato.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.GFAttivitaSvolteBindingSource, "Prezzo_Applicato", True))
        Me.numPrezzoApplicato.DataType = GetType(Double)
        Me.numPrezzoApplicato.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoApplicato.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.numPrezzoApplicato.EmptyAsNull = True
        Me.numPrezzoApplicato.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoApplicato.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.numPrezzoApplicato.Location = New System.Drawing.Point(107, 70)
        Me.numPrezzoApplicato.Name = "numPrezzoApplicato"
        Me.numPrezzoApplicato.Size = New System.Drawing.Size(101, 20)
        Me.numPrezzoApplicato.TabIndex = 23
        Me.numPrezzoApplicato.Tag = Nothing
        Me.numPrezzoApplicato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 14)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Prezzo Standard:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 73)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(99, 14)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Prezzo Applicato:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 14)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Prezzo Listino:"
        '
        'groupPeriodo
        '
        Me.groupPeriodo.Controls.Add(Me.txtPeriodo)
        Me.groupPeriodo.Controls.Add(Me.dpData)
        Me.groupPeriodo.Controls.Add(Me.chkPeriodo)
        Me.groupPeriodo.Controls.Add(Me.cmbPeriodo)
        Me.groupPeriodo.Controls.Add(Me.Label3)
        Me.groupPeriodo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.groupPeriodo.Location = New System.Drawing.Point(12, 153)
        Me.groupPeriodo.Name = "groupPeriodo"
        Me.groupPeriodo.Size = New System.Drawing.Size(215, 97)
        Me.groupPeriodo.TabIndex = 2
        Me.groupPeriodo.TabStop = False
        Me.groupPeriodo.Text = "Periodo"
        '
        'txtPeriodo
        '
        Me.txtPeriodo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GFAttivitaSvolteBindingSource, "Periodo", True))
        Me.txtPeriodo.Location = New System.Drawing.Point(103, 103)
        Me.txtPeriodo.Name = "txtPeriodo"
        Me.txtPeriodo.Size = New System.Drawing.Size(101, 22)
        Me.txtPeriodo.TabIndex = 5
        '
        'dpData
        '
        Me.dpData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpData.Location = New System.Drawing.Point(83, 60)
        Me.dpData.Name = "dpData"
        Me.dpData.Size = New System.Drawing.Size(121, 22)
        Me.dpData.TabIndex = 21
        '
        'GF_AttivitaSvolteTableAdapter
        '
        Me.GF_AttivitaSvolteTableAdapter.ClearBeforeFill = True
        '
        'A_UtentiTableAdapter
        '
        Me.A_UtentiTableAdapter.ClearBeforeFill = True
        '
        'GF_AttivitaTableAdapter1
        '
        Me.GF_AttivitaTableAdapter1.ClearBeforeFill = True
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ErogantiDisponibiliBindingSource1
        '
        Me.ErogantiDisponibiliBindingSource1.DataMember = "ErogantiDisponibili"
        Me.ErogantiDisponibiliBindingSource1.DataSource = Me.DataSet2
        '
        'ErogantiDisponibiliTableAdapter1
        '
        Me.ErogantiDisponibiliTableAdapter1.ClearBeforeFill = True
        '
        'frmAddAttivitaSvolta
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(749, 449)
        Me.Controls.Add(Me.groupPeriodo)
        Me.Controls.Add(Me.groupPrezzo)
        Me.Controls.Add(Me.groupFatturazione)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnResetta)
        Me.Controls.Add(Me.btnSalva)
        Me.Controls.Add(Me.groupDettagli)
        Me.Controls.Add(Me.groupAttivita)
        Me.Controls.Add(Me.groupUtente)
        Me.Controls.Add(Me.lblAttivita)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(765, 488)
        Me.MinimumSize = New System.Drawing.Size(765, 488)
        Me.Name = "frmAddAttivitaSvolta"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AGGIUNGI ATTIVITÀ SVOLTA"
        Me.groupUtente.ResumeLayout(False)
        Me.groupUtente.PerformLayout()
        CType(Me.GFAttivitaSvolteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.APWGEN_GF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AUtentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupAttivita.ResumeLayout(False)
        Me.groupAttivita.PerformLayout()
        CType(Me.numQuantita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GFAttivitaBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPeriodo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupDettagli.ResumeLayout(False)
        Me.groupDettagli.PerformLayout()
        CType(Me.btnSalva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnResetta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAnnulla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupFatturazione.ResumeLayout(False)
        Me.groupFatturazione.PerformLayout()
        CType(Me.dateFattura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFatturato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupPrezzo.ResumeLayout(False)
        Me.groupPrezzo.PerformLayout()
        CType(Me.numPrezzoStandard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPrezzoListino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPrezzoApplicato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupPeriodo.ResumeLayout(False)
        Me.groupPeriodo.PerformLayout()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErogantiDisponibiliBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAttivita As System.Windows.Forms.Label
    Friend WithEvents groupUtente As System.Windows.Forms.GroupBox
    Friend WithEvents txtData As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents groupAttivita As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents groupDettagli As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNota As System.Windows.Forms.TextBox
    Friend WithEvents btnSalva As C1.Win.C1Input.C1Button
    Friend WithEvents btnResetta As C1.Win.C1Input.C1Button
    Friend WithEvents btnAnnulla As C1.Win.C1Input.C1Button
    Friend WithEvents cmbPeriodo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbErogante As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAttivita As System.Windows.Forms.ComboBox
    Friend WithEvents APWGEN_GF As APP_Monitor.APWGEN_GF
    Friend WithEvents groupFatturazione As System.Windows.Forms.GroupBox
    Friend WithEvents dateFattura As C1.Win.C1Input.C1DateEdit
    Friend WithEvents chkPeriodo As C1.Win.C1Input.C1CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroFattura As System.Windows.Forms.TextBox
    Friend WithEvents chkFatturato As C1.Win.C1Input.C1CheckBox
    Friend WithEvents groupPrezzo As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents groupPeriodo As System.Windows.Forms.GroupBox
    Friend WithEvents txtAttivita As System.Windows.Forms.TextBox
    Friend WithEvents VwGFAttivitaSvolteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_GF_AttivitaSvolteTableAdapter As APP_Monitor.APWGEN_GFTableAdapters.vw_GF_AttivitaSvolteTableAdapter
    Friend WithEvents GFAttivitaSvolteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GF_AttivitaSvolteTableAdapter As APP_Monitor.APWGEN_GFTableAdapters.GF_AttivitaSvolteTableAdapter
    Friend WithEvents cmbUser As System.Windows.Forms.ComboBox
    Friend WithEvents AUtentiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents A_UtentiTableAdapter As APP_Monitor.APWGEN_GFTableAdapters.A_UtentiTableAdapter
    Friend WithEvents txtPeriodo As System.Windows.Forms.TextBox
    Friend WithEvents txtDataFattura As System.Windows.Forms.TextBox
    Friend WithEvents numPrezzoApplicato As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents numPrezzoStandard As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents numPrezzoListino As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents numQuantita As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents dpData As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataSet1 As APP_Monitor.DataSet1
    Friend WithEvents GFAttivitaBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents GF_AttivitaTableAdapter1 As APP_Monitor.DataSet1TableAdapters.GF_AttivitaTableAdapter
    Friend WithEvents ErogantiDisponibiliBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet2 As APP_Monitor.DataSet2
    Friend WithEvents ErogantiDisponibiliTableAdapter1 As APP_Monitor.DataSet2TableAdapters.ErogantiDisponibiliTableAdapter
End Class
