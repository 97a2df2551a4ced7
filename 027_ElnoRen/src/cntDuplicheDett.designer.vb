Partial Class cntDuplicheDett
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DG1 = New System.Windows.Forms.DataGridView
        Me.ZTabDuplicheDettBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New ElnoRen.DataSet1
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbSchema = New System.Windows.Forms.ComboBox
        Me.ZTabDuplicheBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Z_TabDuplicheDettTableAdapter = New ElnoRen.DataSet1TableAdapters.Z_TabDuplicheDettTableAdapter
        Me.Z_TabDuplicheTableAdapter = New ElnoRen.DataSet1TableAdapters.Z_TabDuplicheTableAdapter
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.CodEroganteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Nuri = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tabella = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.D1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.A1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.D2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.A2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Protette = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZTabDuplicheDettBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.ZTabDuplicheBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG1
        '
        Me.DG1.AllowUserToAddRows = False
        Me.DG1.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodEroganteDataGridViewTextBoxColumn, Me.IDDataGridViewTextBoxColumn, Me.Nuri, Me.Tabella, Me.D1, Me.A1, Me.D2, Me.A2, Me.No, Me.Protette})
        Me.DG1.DataSource = Me.ZTabDuplicheDettBindingSource
        Me.DG1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG1.Location = New System.Drawing.Point(0, 0)
        Me.DG1.Name = "DG1"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG1.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DG1.Size = New System.Drawing.Size(661, 601)
        Me.DG1.TabIndex = 0
        '
        'ZTabDuplicheDettBindingSource
        '
        Me.ZTabDuplicheDettBindingSource.DataMember = "Z_TabDuplicheDett"
        Me.ZTabDuplicheDettBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbSchema)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DG1)
        Me.SplitContainer1.Size = New System.Drawing.Size(661, 643)
        Me.SplitContainer1.SplitterDistance = 38
        Me.SplitContainer1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Versione Schema"
        '
        'cmbSchema
        '
        Me.cmbSchema.DataSource = Me.ZTabDuplicheBindingSource
        Me.cmbSchema.DisplayMember = "T"
        Me.cmbSchema.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSchema.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSchema.FormattingEnabled = True
        Me.cmbSchema.Location = New System.Drawing.Point(129, 9)
        Me.cmbSchema.Name = "cmbSchema"
        Me.cmbSchema.Size = New System.Drawing.Size(420, 24)
        Me.cmbSchema.TabIndex = 0
        Me.cmbSchema.ValueMember = "ID"
        '
        'ZTabDuplicheBindingSource
        '
        Me.ZTabDuplicheBindingSource.DataMember = "Z_TabDupliche"
        Me.ZTabDuplicheBindingSource.DataSource = Me.DataSet1
        '
        'Z_TabDuplicheDettTableAdapter
        '
        Me.Z_TabDuplicheDettTableAdapter.ClearBeforeFill = True
        '
        'Z_TabDuplicheTableAdapter
        '
        Me.Z_TabDuplicheTableAdapter.ClearBeforeFill = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.ListBox1)
        Me.SplitContainer2.Size = New System.Drawing.Size(972, 643)
        Me.SplitContainer2.SplitterDistance = 661
        Me.SplitContainer2.TabIndex = 2
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Items.AddRange(New Object() {"00 - CAMPI PERCIPIENTI", "01 - AUSILIARIA MESE", "02 - TABELLA IRE", "03 - TABELLA DATE", "04 - TABELLA SERVIZIO", "05 - ", "06 - TABELLA CATEGORIA", "07 - TABELLA TRASCOD. CATEGORIA", "08 - TABELLA COD. TIPI RETRIBUZIONE", "09 - TABELLA MANSIONI", "10 - TABELLA ORDINAM. ELABORATI", "11 - SISTEMA DI CALCOLO", "12 - TABULATI PERSONALIZZATI", "13 - TABELLA IRE-TFR", "14 - TABELLA CONTRATTI", "15 - TABELLA CAUSALI PRESENZE", "16 - INSERIMENTO PERSONALIZZ.", "17 - INSERIM. PERSON. VAR. MENS.", "18 - CAMPI PERSON. CEDOLINO", "19 - TABELLA CENTRI DI COSTO", "20 - TABELLA QUALIFICHE", "21 - TABELLA AUTORIZZ. CIG", "22 - PROSPETTI CONTABILI"})
        Me.ListBox1.Location = New System.Drawing.Point(2, 5)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(302, 628)
        Me.ListBox1.TabIndex = 1
        '
        'CodEroganteDataGridViewTextBoxColumn
        '
        Me.CodEroganteDataGridViewTextBoxColumn.DataPropertyName = "CodErogante"
        Me.CodEroganteDataGridViewTextBoxColumn.HeaderText = "CodErogante"
        Me.CodEroganteDataGridViewTextBoxColumn.Name = "CodEroganteDataGridViewTextBoxColumn"
        Me.CodEroganteDataGridViewTextBoxColumn.Visible = False
        Me.CodEroganteDataGridViewTextBoxColumn.Width = 5
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.Visible = False
        Me.IDDataGridViewTextBoxColumn.Width = 5
        '
        'Nuri
        '
        Me.Nuri.DataPropertyName = "Nuri"
        Me.Nuri.HeaderText = "Nuri"
        Me.Nuri.Name = "Nuri"
        Me.Nuri.ReadOnly = True
        Me.Nuri.Visible = False
        Me.Nuri.Width = 5
        '
        'Tabella
        '
        Me.Tabella.DataPropertyName = "Tabella"
        Me.Tabella.HeaderText = "Tabella"
        Me.Tabella.Name = "Tabella"
        '
        'D1
        '
        Me.D1.DataPropertyName = "D1"
        Me.D1.HeaderText = "Da1"
        Me.D1.Name = "D1"
        '
        'A1
        '
        Me.A1.DataPropertyName = "A1"
        Me.A1.HeaderText = "A1"
        Me.A1.Name = "A1"
        '
        'D2
        '
        Me.D2.DataPropertyName = "D2"
        Me.D2.HeaderText = "Da2"
        Me.D2.Name = "D2"
        '
        'A2
        '
        Me.A2.DataPropertyName = "A2"
        Me.A2.HeaderText = "A2"
        Me.A2.Name = "A2"
        '
        'No
        '
        Me.No.DataPropertyName = "No"
        Me.No.HeaderText = "No"
        Me.No.Name = "No"
        Me.No.Visible = False
        Me.No.Width = 5
        '
        'Protette
        '
        Me.Protette.DataPropertyName = "Protette"
        Me.Protette.HeaderText = "Opzioni"
        Me.Protette.Name = "Protette"
        '
        'cntDuplicheDett
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = "cntDuplicheDett"
        Me.Size = New System.Drawing.Size(972, 643)
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZTabDuplicheDettBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.ZTabDuplicheBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DG1 As System.Windows.Forms.DataGridView
    Friend WithEvents ZTabDuplicheDettBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As ElnoRen.DataSet1
    Friend WithEvents Z_TabDuplicheDettTableAdapter As ElnoRen.DataSet1TableAdapters.Z_TabDuplicheDettTableAdapter
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSchema As System.Windows.Forms.ComboBox
    Friend WithEvents ZTabDuplicheBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Z_TabDuplicheTableAdapter As ElnoRen.DataSet1TableAdapters.Z_TabDuplicheTableAdapter
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CodEroganteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nuri As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tabella As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents D1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents A1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents D2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents A2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Protette As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
