<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.Microsoft.VisualBasic.ComClass("ea1413c1-19d9-41c9-a80b-2287f5c31c9c", "ac671b45-ab0c-40cd-a687-8ad13d606474", "762a9d43-2a6e-4377-ada8-adce0f595057")> _
Partial Class cntScadenzaDocumenti
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntScadenzaDocumenti))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.TTipiDocumentoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New ElnoRen.DataSet2
        Me.GAnaErogDocumentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.G_AnaErogDocumentiTableAdapter = New ElnoRen.DataSet2TableAdapters.G_AnaErogDocumentiTableAdapter
        Me.T_TipiDocumentoTableAdapter = New ElnoRen.DataSet2TableAdapters.T_TipiDocumentoTableAdapter
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdConferma = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdChiudi = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdStampa = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdScaduti = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdNonScaduti = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdTutti = New System.Windows.Forms.ToolStripButton
        Me.CodEroganteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CognomeNomeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CofiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocTipoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DocNumeroDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocRilascioColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocScadenzaColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TTipiDocumentoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GAnaErogDocumentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodEroganteColumn, Me.CognomeNomeDataGridViewTextBoxColumn, Me.CofiDataGridViewTextBoxColumn, Me.DocTipoDataGridViewTextBoxColumn, Me.DocNumeroDataGridViewTextBoxColumn, Me.DocRilascioColumn, Me.DocScadenzaColumn})
        Me.DataGridView1.DataSource = Me.GAnaErogDocumentiBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(566, 256)
        Me.DataGridView1.TabIndex = 0
        '
        'TTipiDocumentoBindingSource
        '
        Me.TTipiDocumentoBindingSource.DataMember = "T_TipiDocumento"
        Me.TTipiDocumentoBindingSource.DataSource = Me.DataSet2
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GAnaErogDocumentiBindingSource
        '
        Me.GAnaErogDocumentiBindingSource.DataMember = "G_AnaErogDocumenti"
        Me.GAnaErogDocumentiBindingSource.DataSource = Me.DataSet2
        '
        'G_AnaErogDocumentiTableAdapter
        '
        Me.G_AnaErogDocumentiTableAdapter.ClearBeforeFill = True
        '
        'T_TipiDocumentoTableAdapter
        '
        Me.T_TipiDocumentoTableAdapter.ClearBeforeFill = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdConferma, Me.ToolStripSeparator1, Me.cmdChiudi, Me.ToolStripSeparator2, Me.cmdStampa, Me.ToolStripSeparator3, Me.cmdScaduti, Me.ToolStripSeparator4, Me.cmdNonScaduti, Me.ToolStripSeparator5, Me.cmdTutti})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 259)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(566, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdConferma
        '
        Me.cmdConferma.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdConferma.Image = CType(resources.GetObject("cmdConferma.Image"), System.Drawing.Image)
        Me.cmdConferma.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Size = New System.Drawing.Size(58, 22)
        Me.cmdConferma.Text = "Conferma"
        Me.cmdConferma.ToolTipText = "Conferma"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cmdChiudi
        '
        Me.cmdChiudi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(40, 22)
        Me.cmdChiudi.Text = "Chiudi"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'cmdStampa
        '
        Me.cmdStampa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(47, 22)
        Me.cmdStampa.Text = "Stampa"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'cmdScaduti
        '
        Me.cmdScaduti.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdScaduti.Image = CType(resources.GetObject("cmdScaduti.Image"), System.Drawing.Image)
        Me.cmdScaduti.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdScaduti.Name = "cmdScaduti"
        Me.cmdScaduti.Size = New System.Drawing.Size(46, 22)
        Me.cmdScaduti.Text = "Scaduti"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'cmdNonScaduti
        '
        Me.cmdNonScaduti.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdNonScaduti.Image = CType(resources.GetObject("cmdNonScaduti.Image"), System.Drawing.Image)
        Me.cmdNonScaduti.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNonScaduti.Name = "cmdNonScaduti"
        Me.cmdNonScaduti.Size = New System.Drawing.Size(67, 22)
        Me.cmdNonScaduti.Text = "Non scaduti"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'cmdTutti
        '
        Me.cmdTutti.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdTutti.Image = CType(resources.GetObject("cmdTutti.Image"), System.Drawing.Image)
        Me.cmdTutti.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdTutti.Name = "cmdTutti"
        Me.cmdTutti.Size = New System.Drawing.Size(33, 22)
        Me.cmdTutti.Text = "Tutti"
        '
        'CodEroganteColumn
        '
        Me.CodEroganteColumn.DataPropertyName = "CodErogante"
        Me.CodEroganteColumn.HeaderText = "CodErogante"
        Me.CodEroganteColumn.MinimumWidth = 2
        Me.CodEroganteColumn.Name = "CodEroganteColumn"
        Me.CodEroganteColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CodEroganteColumn.Visible = False
        Me.CodEroganteColumn.Width = 2
        '
        'CognomeNomeDataGridViewTextBoxColumn
        '
        Me.CognomeNomeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CognomeNomeDataGridViewTextBoxColumn.DataPropertyName = "CognomeNome"
        Me.CognomeNomeDataGridViewTextBoxColumn.HeaderText = "Cognome Nome"
        Me.CognomeNomeDataGridViewTextBoxColumn.Name = "CognomeNomeDataGridViewTextBoxColumn"
        Me.CognomeNomeDataGridViewTextBoxColumn.Width = 99
        '
        'CofiDataGridViewTextBoxColumn
        '
        Me.CofiDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CofiDataGridViewTextBoxColumn.DataPropertyName = "Cofi"
        Me.CofiDataGridViewTextBoxColumn.HeaderText = "Cod. Fisc."
        Me.CofiDataGridViewTextBoxColumn.Name = "CofiDataGridViewTextBoxColumn"
        Me.CofiDataGridViewTextBoxColumn.Width = 73
        '
        'DocTipoDataGridViewTextBoxColumn
        '
        Me.DocTipoDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DocTipoDataGridViewTextBoxColumn.DataPropertyName = "DocTipo"
        Me.DocTipoDataGridViewTextBoxColumn.DataSource = Me.TTipiDocumentoBindingSource
        Me.DocTipoDataGridViewTextBoxColumn.DisplayMember = "Tipo"
        Me.DocTipoDataGridViewTextBoxColumn.HeaderText = "Tipo Doc."
        Me.DocTipoDataGridViewTextBoxColumn.Name = "DocTipoDataGridViewTextBoxColumn"
        Me.DocTipoDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DocTipoDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DocTipoDataGridViewTextBoxColumn.ValueMember = "IDTipo"
        Me.DocTipoDataGridViewTextBoxColumn.Width = 73
        '
        'DocNumeroDataGridViewTextBoxColumn
        '
        Me.DocNumeroDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DocNumeroDataGridViewTextBoxColumn.DataPropertyName = "DocNumero"
        Me.DocNumeroDataGridViewTextBoxColumn.HeaderText = "Num. Doc."
        Me.DocNumeroDataGridViewTextBoxColumn.Name = "DocNumeroDataGridViewTextBoxColumn"
        Me.DocNumeroDataGridViewTextBoxColumn.Width = 77
        '
        'DocRilascioColumn
        '
        Me.DocRilascioColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DocRilascioColumn.DataPropertyName = "DocRilascio"
        Me.DocRilascioColumn.HeaderText = "Data Rilascio"
        Me.DocRilascioColumn.Name = "DocRilascioColumn"
        Me.DocRilascioColumn.Width = 88
        '
        'DocScadenzaColumn
        '
        Me.DocScadenzaColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DocScadenzaColumn.DataPropertyName = "DocScadenza"
        Me.DocScadenzaColumn.HeaderText = "Data Scadenza"
        Me.DocScadenzaColumn.Name = "DocScadenzaColumn"
        Me.DocScadenzaColumn.Width = 97
        '
        'cntScadenzaDocumenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "cntScadenzaDocumenti"
        Me.Size = New System.Drawing.Size(566, 284)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TTipiDocumentoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GAnaErogDocumentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GAnaErogDocumentiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet2 As ElnoRen.DataSet2
    Friend WithEvents G_AnaErogDocumentiTableAdapter As ElnoRen.DataSet2TableAdapters.G_AnaErogDocumentiTableAdapter
    Friend WithEvents TTipiDocumentoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents T_TipiDocumentoTableAdapter As ElnoRen.DataSet2TableAdapters.T_TipiDocumentoTableAdapter
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdConferma As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdChiudi As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdStampa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdScaduti As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdNonScaduti As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdTutti As System.Windows.Forms.ToolStripButton
    Friend WithEvents CodEroganteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CognomeNomeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CofiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocTipoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DocNumeroDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocRilascioColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocScadenzaColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
