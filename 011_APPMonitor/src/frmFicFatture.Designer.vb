<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFicFatture
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFicFatture))
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnFattureInCloud = New System.Windows.Forms.Button()
        Me.btnCaricaFattura = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbEsigibilita = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbModPagamento = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbTipoDoc = New System.Windows.Forms.ComboBox()
        Me.cmbAnno = New System.Windows.Forms.ComboBox()
        Me.chkEsportaDettaglioPDF = New System.Windows.Forms.CheckBox()
        Me.chkCassaRivalsa = New System.Windows.Forms.CheckBox()
        Me.chkRitenutaAcconto = New System.Windows.Forms.CheckBox()
        Me.cmbPerc = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbIVA = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtDataDocumento = New System.Windows.Forms.DateTimePicker()
        Me.numPrezzo_Netto = New C1.Win.C1Input.C1NumericEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dtScadenzaPagamento = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.grbAttivitaSingola = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtOggetto = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.cmbProdotto = New System.Windows.Forms.ComboBox()
        Me.GFRaggruppaProdottiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New APP_Monitor.DataSet1()
        Me.rdbSingola = New System.Windows.Forms.RadioButton()
        Me.rdbProdottoNota = New System.Windows.Forms.RadioButton()
        Me.rdbProdotto = New System.Windows.Forms.RadioButton()
        Me.rdbNessuno = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.gridFlex_AttivitaSvolte = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.VwGFAttivitaSvolteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.APWGEN_GF = New APP_Monitor.APWGEN_GF()
        Me.lblAttivita = New System.Windows.Forms.Label()
        Me.C1DataViewSet1 = New C1.C1DataExtender.C1DataViewSet()
        Me.VwGFAttivitaListinoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GFAttivitaSvolteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GF_AttivitaSvolteTableAdapter = New APP_Monitor.APWGEN_GFTableAdapters.GF_AttivitaSvolteTableAdapter()
        Me.Vw_GF_AttivitaListinoTableAdapter = New APP_Monitor.APWGEN_GFTableAdapters.vw_GF_AttivitaListinoTableAdapter()
        Me.Vw_GF_AttivitaSvolteTableAdapter = New APP_Monitor.APWGEN_GFTableAdapters.vw_GF_AttivitaSvolteTableAdapter()
        Me.GF_RaggruppaProdottiTableAdapter = New APP_Monitor.DataSet1TableAdapters.GF_RaggruppaProdottiTableAdapter()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numPrezzo_Netto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbAttivitaSingola.SuspendLayout()
        CType(Me.GFRaggruppaProdottiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridFlex_AttivitaSvolte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwGFAttivitaSvolteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.APWGEN_GF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DataViewSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwGFAttivitaListinoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GFAttivitaSvolteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Location = New System.Drawing.Point(160, 543)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(138, 42)
        Me.btnAnnulla.TabIndex = 15
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnFattureInCloud
        '
        Me.btnFattureInCloud.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFattureInCloud.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnFattureInCloud.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFattureInCloud.Location = New System.Drawing.Point(304, 543)
        Me.btnFattureInCloud.Name = "btnFattureInCloud"
        Me.btnFattureInCloud.Size = New System.Drawing.Size(138, 42)
        Me.btnFattureInCloud.TabIndex = 14
        Me.btnFattureInCloud.Text = "FattureInCloud"
        Me.btnFattureInCloud.UseVisualStyleBackColor = False
        '
        'btnCaricaFattura
        '
        Me.btnCaricaFattura.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCaricaFattura.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnCaricaFattura.Enabled = False
        Me.btnCaricaFattura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCaricaFattura.Location = New System.Drawing.Point(16, 543)
        Me.btnCaricaFattura.Name = "btnCaricaFattura"
        Me.btnCaricaFattura.Size = New System.Drawing.Size(138, 42)
        Me.btnCaricaFattura.TabIndex = 13
        Me.btnCaricaFattura.Text = "Crea documento"
        Me.btnCaricaFattura.UseVisualStyleBackColor = False
        Me.btnCaricaFattura.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cmbEsigibilita)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbModPagamento)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cmbTipoDoc)
        Me.GroupBox1.Controls.Add(Me.cmbAnno)
        Me.GroupBox1.Controls.Add(Me.chkEsportaDettaglioPDF)
        Me.GroupBox1.Controls.Add(Me.chkCassaRivalsa)
        Me.GroupBox1.Controls.Add(Me.chkRitenutaAcconto)
        Me.GroupBox1.Controls.Add(Me.cmbPerc)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbIVA)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtDataDocumento)
        Me.GroupBox1.Controls.Add(Me.numPrezzo_Netto)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.dtScadenzaPagamento)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(16, 282)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(539, 255)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opzioni di Fatturazione"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(285, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 19)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Esigibilita IVA"
        '
        'cmbEsigibilita
        '
        Me.cmbEsigibilita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEsigibilita.FormattingEnabled = True
        Me.cmbEsigibilita.Items.AddRange(New Object() {"Immediata", "Differita", "Split Payment", "Non Specificata"})
        Me.cmbEsigibilita.Location = New System.Drawing.Point(403, 60)
        Me.cmbEsigibilita.Name = "cmbEsigibilita"
        Me.cmbEsigibilita.Size = New System.Drawing.Size(121, 27)
        Me.cmbEsigibilita.TabIndex = 35
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 129)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(119, 19)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Mod. pagamento"
        '
        'cmbModPagamento
        '
        Me.cmbModPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModPagamento.FormattingEnabled = True
        Me.cmbModPagamento.Location = New System.Drawing.Point(154, 126)
        Me.cmbModPagamento.Name = "cmbModPagamento"
        Me.cmbModPagamento.Size = New System.Drawing.Size(370, 27)
        Me.cmbModPagamento.TabIndex = 33
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(284, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 19)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Tipo Documento"
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.Items.AddRange(New Object() {"fatture", "proforma", "ordini", "preventivi", "ndc", "ricevute", "ddt", "rapporti", "ordforn"})
        Me.cmbTipoDoc.Location = New System.Drawing.Point(403, 158)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(121, 27)
        Me.cmbTipoDoc.TabIndex = 31
        '
        'cmbAnno
        '
        Me.cmbAnno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnno.FormattingEnabled = True
        Me.cmbAnno.Location = New System.Drawing.Point(154, 158)
        Me.cmbAnno.Name = "cmbAnno"
        Me.cmbAnno.Size = New System.Drawing.Size(124, 27)
        Me.cmbAnno.TabIndex = 30
        '
        'chkEsportaDettaglioPDF
        '
        Me.chkEsportaDettaglioPDF.AutoSize = True
        Me.chkEsportaDettaglioPDF.Checked = True
        Me.chkEsportaDettaglioPDF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEsportaDettaglioPDF.Location = New System.Drawing.Point(326, 222)
        Me.chkEsportaDettaglioPDF.Name = "chkEsportaDettaglioPDF"
        Me.chkEsportaDettaglioPDF.Size = New System.Drawing.Size(168, 23)
        Me.chkEsportaDettaglioPDF.TabIndex = 28
        Me.chkEsportaDettaglioPDF.Text = "Esporta dettaglio PDF"
        Me.chkEsportaDettaglioPDF.UseVisualStyleBackColor = True
        '
        'chkCassaRivalsa
        '
        Me.chkCassaRivalsa.AutoSize = True
        Me.chkCassaRivalsa.Location = New System.Drawing.Point(326, 34)
        Me.chkCassaRivalsa.Name = "chkCassaRivalsa"
        Me.chkCassaRivalsa.Size = New System.Drawing.Size(166, 23)
        Me.chkCassaRivalsa.TabIndex = 27
        Me.chkCassaRivalsa.Text = "Applica cassa/rivalsa"
        Me.chkCassaRivalsa.UseVisualStyleBackColor = True
        '
        'chkRitenutaAcconto
        '
        Me.chkRitenutaAcconto.AutoSize = True
        Me.chkRitenutaAcconto.Location = New System.Drawing.Point(326, 15)
        Me.chkRitenutaAcconto.Name = "chkRitenutaAcconto"
        Me.chkRitenutaAcconto.Size = New System.Drawing.Size(198, 23)
        Me.chkRitenutaAcconto.TabIndex = 15
        Me.chkRitenutaAcconto.Text = "Applica ritenuta d'acconto"
        Me.chkRitenutaAcconto.UseVisualStyleBackColor = True
        '
        'cmbPerc
        '
        Me.cmbPerc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPerc.DropDownWidth = 450
        Me.cmbPerc.FormattingEnabled = True
        Me.cmbPerc.Location = New System.Drawing.Point(155, 93)
        Me.cmbPerc.Name = "cmbPerc"
        Me.cmbPerc.Size = New System.Drawing.Size(370, 27)
        Me.cmbPerc.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 19)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "% aggiuntiva"
        '
        'cmbIVA
        '
        Me.cmbIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIVA.DropDownWidth = 450
        Me.cmbIVA.FormattingEnabled = True
        Me.cmbIVA.Location = New System.Drawing.Point(155, 60)
        Me.cmbIVA.Name = "cmbIVA"
        Me.cmbIVA.Size = New System.Drawing.Size(126, 27)
        Me.cmbIVA.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 161)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 19)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Anno Competenza"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 19)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Data documento"
        '
        'dtDataDocumento
        '
        Me.dtDataDocumento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDataDocumento.Location = New System.Drawing.Point(155, 189)
        Me.dtDataDocumento.Name = "dtDataDocumento"
        Me.dtDataDocumento.Size = New System.Drawing.Size(124, 27)
        Me.dtDataDocumento.TabIndex = 20
        '
        'numPrezzo_Netto
        '
        '
        'numPrezzo_Netto.DisplayFormat
        '
        Me.numPrezzo_Netto.DisplayFormat.FormatType = CType(4, C1.Win.C1Input.FormatTypeEnum)
        Me.numPrezzo_Netto.DisplayFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.numPrezzo_Netto.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.numPrezzo_Netto.Location = New System.Drawing.Point(155, 30)
        Me.numPrezzo_Netto.Name = "numPrezzo_Netto"
        Me.numPrezzo_Netto.Size = New System.Drawing.Size(126, 27)
        Me.numPrezzo_Netto.TabIndex = 16
        Me.numPrezzo_Netto.Tag = Nothing
        Me.numPrezzo_Netto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 226)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(146, 19)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Scadenza pagamento"
        '
        'dtScadenzaPagamento
        '
        Me.dtScadenzaPagamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtScadenzaPagamento.Location = New System.Drawing.Point(155, 220)
        Me.dtScadenzaPagamento.Name = "dtScadenzaPagamento"
        Me.dtScadenzaPagamento.Size = New System.Drawing.Size(124, 27)
        Me.dtScadenzaPagamento.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 19)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Prezzo netto"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 19)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "aliquota IVA"
        '
        'grbAttivitaSingola
        '
        Me.grbAttivitaSingola.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbAttivitaSingola.Controls.Add(Me.Label13)
        Me.grbAttivitaSingola.Controls.Add(Me.txtOggetto)
        Me.grbAttivitaSingola.Controls.Add(Me.Label8)
        Me.grbAttivitaSingola.Controls.Add(Me.txtNote)
        Me.grbAttivitaSingola.Controls.Add(Me.cmbProdotto)
        Me.grbAttivitaSingola.Controls.Add(Me.rdbSingola)
        Me.grbAttivitaSingola.Controls.Add(Me.rdbProdottoNota)
        Me.grbAttivitaSingola.Controls.Add(Me.rdbProdotto)
        Me.grbAttivitaSingola.Controls.Add(Me.rdbNessuno)
        Me.grbAttivitaSingola.Controls.Add(Me.Label3)
        Me.grbAttivitaSingola.Controls.Add(Me.Label2)
        Me.grbAttivitaSingola.Controls.Add(Me.txtDescrizione)
        Me.grbAttivitaSingola.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grbAttivitaSingola.Location = New System.Drawing.Point(561, 282)
        Me.grbAttivitaSingola.Name = "grbAttivitaSingola"
        Me.grbAttivitaSingola.Size = New System.Drawing.Size(358, 303)
        Me.grbAttivitaSingola.TabIndex = 11
        Me.grbAttivitaSingola.TabStop = False
        Me.grbAttivitaSingola.Text = "Attività"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 19)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Oggetto"
        '
        'txtOggetto
        '
        Me.txtOggetto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOggetto.Location = New System.Drawing.Point(94, 17)
        Me.txtOggetto.Name = "txtOggetto"
        Me.txtOggetto.Size = New System.Drawing.Size(258, 27)
        Me.txtOggetto.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 19)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(94, 234)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(258, 67)
        Me.txtNote.TabIndex = 8
        '
        'cmbProdotto
        '
        Me.cmbProdotto.DataSource = Me.GFRaggruppaProdottiBindingSource
        Me.cmbProdotto.DisplayMember = "Prodotto"
        Me.cmbProdotto.DropDownWidth = 450
        Me.cmbProdotto.FormattingEnabled = True
        Me.cmbProdotto.Location = New System.Drawing.Point(94, 137)
        Me.cmbProdotto.Name = "cmbProdotto"
        Me.cmbProdotto.Size = New System.Drawing.Size(258, 27)
        Me.cmbProdotto.TabIndex = 6
        Me.cmbProdotto.ValueMember = "Prodotto"
        '
        'GFRaggruppaProdottiBindingSource
        '
        Me.GFRaggruppaProdottiBindingSource.DataMember = "GF_RaggruppaProdotti"
        Me.GFRaggruppaProdottiBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rdbSingola
        '
        Me.rdbSingola.AutoSize = True
        Me.rdbSingola.Location = New System.Drawing.Point(10, 104)
        Me.rdbSingola.Name = "rdbSingola"
        Me.rdbSingola.Size = New System.Drawing.Size(270, 23)
        Me.rdbSingola.TabIndex = 5
        Me.rdbSingola.Text = "Raggruppa sotto un'unica descrizione"
        Me.rdbSingola.UseVisualStyleBackColor = True
        '
        'rdbProdottoNota
        '
        Me.rdbProdottoNota.AutoSize = True
        Me.rdbProdottoNota.Location = New System.Drawing.Point(10, 62)
        Me.rdbProdottoNota.Name = "rdbProdottoNota"
        Me.rdbProdottoNota.Size = New System.Drawing.Size(226, 23)
        Me.rdbProdottoNota.TabIndex = 3
        Me.rdbProdottoNota.Text = "Raggruppa per prodotto e nota"
        Me.rdbProdottoNota.UseVisualStyleBackColor = True
        '
        'rdbProdotto
        '
        Me.rdbProdotto.AutoSize = True
        Me.rdbProdotto.Location = New System.Drawing.Point(10, 83)
        Me.rdbProdotto.Name = "rdbProdotto"
        Me.rdbProdotto.Size = New System.Drawing.Size(181, 23)
        Me.rdbProdotto.TabIndex = 4
        Me.rdbProdotto.Text = "Raggruppa per prodotto"
        Me.rdbProdotto.UseVisualStyleBackColor = True
        '
        'rdbNessuno
        '
        Me.rdbNessuno.AutoSize = True
        Me.rdbNessuno.Checked = True
        Me.rdbNessuno.Location = New System.Drawing.Point(10, 41)
        Me.rdbNessuno.Name = "rdbNessuno"
        Me.rdbNessuno.Size = New System.Drawing.Size(186, 23)
        Me.rdbNessuno.TabIndex = 2
        Me.rdbNessuno.TabStop = True
        Me.rdbNessuno.Text = "Nessun raggruppamento"
        Me.rdbNessuno.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 169)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 19)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Descrizione"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 19)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Prodotto"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescrizione.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GFRaggruppaProdottiBindingSource, "Descrizione", True))
        Me.txtDescrizione.Location = New System.Drawing.Point(94, 166)
        Me.txtDescrizione.Multiline = True
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(258, 67)
        Me.txtDescrizione.TabIndex = 7
        '
        'gridFlex_AttivitaSvolte
        '
        Me.gridFlex_AttivitaSvolte.AllowEditing = False
        Me.gridFlex_AttivitaSvolte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridFlex_AttivitaSvolte.AutoResize = True
        Me.gridFlex_AttivitaSvolte.ColumnInfo = resources.GetString("gridFlex_AttivitaSvolte.ColumnInfo")
        Me.gridFlex_AttivitaSvolte.DataSource = Me.VwGFAttivitaSvolteBindingSource
        Me.gridFlex_AttivitaSvolte.Location = New System.Drawing.Point(16, 47)
        Me.gridFlex_AttivitaSvolte.Name = "gridFlex_AttivitaSvolte"
        Me.gridFlex_AttivitaSvolte.Rows.Count = 1
        Me.gridFlex_AttivitaSvolte.Rows.DefaultSize = 26
        Me.gridFlex_AttivitaSvolte.Size = New System.Drawing.Size(903, 229)
        Me.gridFlex_AttivitaSvolte.StyleInfo = resources.GetString("gridFlex_AttivitaSvolte.StyleInfo")
        Me.gridFlex_AttivitaSvolte.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData
        Me.gridFlex_AttivitaSvolte.TabIndex = 8
        '
        'VwGFAttivitaSvolteBindingSource
        '
        Me.VwGFAttivitaSvolteBindingSource.DataMember = "vw_GF_AttivitaSvolte"
        Me.VwGFAttivitaSvolteBindingSource.DataSource = Me.APWGEN_GF
        '
        'APWGEN_GF
        '
        Me.APWGEN_GF.DataSetName = "APWGEN_GF"
        Me.APWGEN_GF.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblAttivita
        '
        Me.lblAttivita.AutoSize = True
        Me.lblAttivita.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttivita.Location = New System.Drawing.Point(12, 14)
        Me.lblAttivita.Name = "lblAttivita"
        Me.lblAttivita.Size = New System.Drawing.Size(376, 23)
        Me.lblAttivita.TabIndex = 17
        Me.lblAttivita.Text = "Crea un nuovo documento su FattureInCloud.it"
        '
        'C1DataViewSet1
        '
        Me.C1DataViewSet1.DiagramXML = ""
        '
        'VwGFAttivitaListinoBindingSource
        '
        Me.VwGFAttivitaListinoBindingSource.DataMember = "vw_GF_AttivitaListino"
        Me.VwGFAttivitaListinoBindingSource.DataSource = Me.APWGEN_GF
        '
        'GFAttivitaSvolteBindingSource
        '
        Me.GFAttivitaSvolteBindingSource.DataMember = "GF_AttivitaSvolte"
        Me.GFAttivitaSvolteBindingSource.DataSource = Me.APWGEN_GF
        '
        'GF_AttivitaSvolteTableAdapter
        '
        Me.GF_AttivitaSvolteTableAdapter.ClearBeforeFill = True
        '
        'Vw_GF_AttivitaListinoTableAdapter
        '
        Me.Vw_GF_AttivitaListinoTableAdapter.ClearBeforeFill = True
        '
        'Vw_GF_AttivitaSvolteTableAdapter
        '
        Me.Vw_GF_AttivitaSvolteTableAdapter.ClearBeforeFill = True
        '
        'GF_RaggruppaProdottiTableAdapter
        '
        Me.GF_RaggruppaProdottiTableAdapter.ClearBeforeFill = True
        '
        'frmFicFatture
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(926, 592)
        Me.Controls.Add(Me.lblAttivita)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnFattureInCloud)
        Me.Controls.Add(Me.btnCaricaFattura)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grbAttivitaSingola)
        Me.Controls.Add(Me.gridFlex_AttivitaSvolte)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(818, 561)
        Me.Name = "frmFicFatture"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CREA DOCUMENTO SU FATTURE IN CLOUD"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numPrezzo_Netto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbAttivitaSingola.ResumeLayout(False)
        Me.grbAttivitaSingola.PerformLayout()
        CType(Me.GFRaggruppaProdottiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridFlex_AttivitaSvolte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwGFAttivitaSvolteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.APWGEN_GF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DataViewSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwGFAttivitaListinoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GFAttivitaSvolteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents APWGEN_GF As APWGEN_GF
    Friend WithEvents GFAttivitaSvolteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GF_AttivitaSvolteTableAdapter As APWGEN_GFTableAdapters.GF_AttivitaSvolteTableAdapter
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnFattureInCloud As System.Windows.Forms.Button
    Friend WithEvents btnCaricaFattura As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dtScadenzaPagamento As System.Windows.Forms.DateTimePicker
    Friend WithEvents grbAttivitaSingola As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents gridFlex_AttivitaSvolte As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numPrezzo_Netto As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDataDocumento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbIVA As System.Windows.Forms.ComboBox
    Friend WithEvents lblAttivita As System.Windows.Forms.Label
    Friend WithEvents cmbPerc As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents C1DataViewSet1 As C1.C1DataExtender.C1DataViewSet
    Friend WithEvents VwGFAttivitaListinoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_GF_AttivitaListinoTableAdapter As APWGEN_GFTableAdapters.vw_GF_AttivitaListinoTableAdapter
    Friend WithEvents rdbSingola As System.Windows.Forms.RadioButton
    Friend WithEvents rdbProdottoNota As System.Windows.Forms.RadioButton
    Friend WithEvents rdbProdotto As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNessuno As System.Windows.Forms.RadioButton
    Friend WithEvents chkRitenutaAcconto As System.Windows.Forms.CheckBox
    Friend WithEvents chkCassaRivalsa As System.Windows.Forms.CheckBox
    Friend WithEvents VwGFAttivitaSvolteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_GF_AttivitaSvolteTableAdapter As APWGEN_GFTableAdapters.vw_GF_AttivitaSvolteTableAdapter
    Friend WithEvents cmbProdotto As System.Windows.Forms.ComboBox
    Friend WithEvents DataSet1 As APP_Monitor.DataSet1
    Friend WithEvents GFRaggruppaProdottiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GF_RaggruppaProdottiTableAdapter As APP_Monitor.DataSet1TableAdapters.GF_RaggruppaProdottiTableAdapter
    Friend WithEvents chkEsportaDettaglioPDF As System.Windows.Forms.CheckBox
    Friend WithEvents cmbAnno As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTipoDoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbModPagamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbEsigibilita As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtOggetto As System.Windows.Forms.TextBox
End Class
