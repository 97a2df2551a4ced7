<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cntIndirizzi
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
        Me.components = New System.ComponentModel.Container()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.InddDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PvreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CapdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CocoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RDataInizio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataFineDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BloccoDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CodEroganteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodDipendenteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Z_AnaIndirizziBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New ElnoRen.DataSet1()
        Me.Z_AnaIndirizziTableAdapter = New ElnoRen.DataSet1TableAdapters.Z_AnaIndirizziTableAdapter()
        Me.DataSetIndirizzi = New ElnoRen.DataSetIndirizzi()
        Me.VwAnaIndirizziBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Vw_AnaIndirizziTableAdapter = New ElnoRen.DataSetIndirizziTableAdapters.vw_AnaIndirizziTableAdapter()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Z_AnaIndirizziBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetIndirizzi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwAnaIndirizziBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG1
        '
        Me.DG1.AllowUserToAddRows = False
        Me.DG1.AllowUserToDeleteRows = False
        Me.DG1.AutoGenerateColumns = False
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InddDataGridViewTextBoxColumn, Me.CmreDataGridViewTextBoxColumn, Me.PvreDataGridViewTextBoxColumn, Me.CapdDataGridViewTextBoxColumn, Me.CocoDataGridViewTextBoxColumn, Me.RDataInizio, Me.DataFineDataGridViewTextBoxColumn, Me.BloccoDataGridViewCheckBoxColumn, Me.CodEroganteDataGridViewTextBoxColumn, Me.CodDipendenteDataGridViewTextBoxColumn})
        Me.DG1.DataSource = Me.VwAnaIndirizziBindingSource
        Me.DG1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG1.Location = New System.Drawing.Point(0, 0)
        Me.DG1.MultiSelect = False
        Me.DG1.Name = "DG1"
        Me.DG1.ReadOnly = True
        Me.DG1.Size = New System.Drawing.Size(763, 369)
        Me.DG1.TabIndex = 0
        '
        'InddDataGridViewTextBoxColumn
        '
        Me.InddDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.InddDataGridViewTextBoxColumn.DataPropertyName = "Indd"
        Me.InddDataGridViewTextBoxColumn.HeaderText = "Indirizzo"
        Me.InddDataGridViewTextBoxColumn.Name = "InddDataGridViewTextBoxColumn"
        Me.InddDataGridViewTextBoxColumn.ReadOnly = True
        Me.InddDataGridViewTextBoxColumn.Width = 70
        '
        'CmreDataGridViewTextBoxColumn
        '
        Me.CmreDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CmreDataGridViewTextBoxColumn.DataPropertyName = "Cmre"
        Me.CmreDataGridViewTextBoxColumn.HeaderText = "Comune"
        Me.CmreDataGridViewTextBoxColumn.Name = "CmreDataGridViewTextBoxColumn"
        Me.CmreDataGridViewTextBoxColumn.ReadOnly = True
        Me.CmreDataGridViewTextBoxColumn.Width = 71
        '
        'PvreDataGridViewTextBoxColumn
        '
        Me.PvreDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PvreDataGridViewTextBoxColumn.DataPropertyName = "Pvre"
        Me.PvreDataGridViewTextBoxColumn.HeaderText = "Prov."
        Me.PvreDataGridViewTextBoxColumn.Name = "PvreDataGridViewTextBoxColumn"
        Me.PvreDataGridViewTextBoxColumn.ReadOnly = True
        Me.PvreDataGridViewTextBoxColumn.Width = 57
        '
        'CapdDataGridViewTextBoxColumn
        '
        Me.CapdDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CapdDataGridViewTextBoxColumn.DataPropertyName = "Capd"
        Me.CapdDataGridViewTextBoxColumn.HeaderText = "CAP"
        Me.CapdDataGridViewTextBoxColumn.Name = "CapdDataGridViewTextBoxColumn"
        Me.CapdDataGridViewTextBoxColumn.ReadOnly = True
        Me.CapdDataGridViewTextBoxColumn.Width = 53
        '
        'CocoDataGridViewTextBoxColumn
        '
        Me.CocoDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CocoDataGridViewTextBoxColumn.DataPropertyName = "Coco"
        Me.CocoDataGridViewTextBoxColumn.HeaderText = "Cod.Comune"
        Me.CocoDataGridViewTextBoxColumn.Name = "CocoDataGridViewTextBoxColumn"
        Me.CocoDataGridViewTextBoxColumn.ReadOnly = True
        Me.CocoDataGridViewTextBoxColumn.Width = 93
        '
        'RDataInizio
        '
        Me.RDataInizio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RDataInizio.DataPropertyName = "DataInizio"
        Me.RDataInizio.HeaderText = "Inizio Validità"
        Me.RDataInizio.Name = "RDataInizio"
        Me.RDataInizio.ReadOnly = True
        Me.RDataInizio.Width = 93
        '
        'DataFineDataGridViewTextBoxColumn
        '
        Me.DataFineDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataFineDataGridViewTextBoxColumn.DataPropertyName = "DataFine"
        Me.DataFineDataGridViewTextBoxColumn.HeaderText = "Fine Validità"
        Me.DataFineDataGridViewTextBoxColumn.Name = "DataFineDataGridViewTextBoxColumn"
        Me.DataFineDataGridViewTextBoxColumn.ReadOnly = True
        Me.DataFineDataGridViewTextBoxColumn.Width = 89
        '
        'BloccoDataGridViewCheckBoxColumn
        '
        Me.BloccoDataGridViewCheckBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.BloccoDataGridViewCheckBoxColumn.DataPropertyName = "Blocco"
        Me.BloccoDataGridViewCheckBoxColumn.HeaderText = "Blocco"
        Me.BloccoDataGridViewCheckBoxColumn.Name = "BloccoDataGridViewCheckBoxColumn"
        Me.BloccoDataGridViewCheckBoxColumn.ReadOnly = True
        Me.BloccoDataGridViewCheckBoxColumn.Width = 46
        '
        'CodEroganteDataGridViewTextBoxColumn
        '
        Me.CodEroganteDataGridViewTextBoxColumn.DataPropertyName = "CodErogante"
        Me.CodEroganteDataGridViewTextBoxColumn.HeaderText = "CodErogante"
        Me.CodEroganteDataGridViewTextBoxColumn.Name = "CodEroganteDataGridViewTextBoxColumn"
        Me.CodEroganteDataGridViewTextBoxColumn.ReadOnly = True
        Me.CodEroganteDataGridViewTextBoxColumn.Visible = False
        '
        'CodDipendenteDataGridViewTextBoxColumn
        '
        Me.CodDipendenteDataGridViewTextBoxColumn.DataPropertyName = "CodDipendente"
        Me.CodDipendenteDataGridViewTextBoxColumn.HeaderText = "CodDipendente"
        Me.CodDipendenteDataGridViewTextBoxColumn.Name = "CodDipendenteDataGridViewTextBoxColumn"
        Me.CodDipendenteDataGridViewTextBoxColumn.ReadOnly = True
        Me.CodDipendenteDataGridViewTextBoxColumn.Visible = False
        '
        'Z_AnaIndirizziBindingSource
        '
        Me.Z_AnaIndirizziBindingSource.DataMember = "Z_AnaIndirizzi"
        Me.Z_AnaIndirizziBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Z_AnaIndirizziTableAdapter
        '
        Me.Z_AnaIndirizziTableAdapter.ClearBeforeFill = True
        '
        'DataSetIndirizzi
        '
        Me.DataSetIndirizzi.DataSetName = "DataSetIndirizzi"
        Me.DataSetIndirizzi.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VwAnaIndirizziBindingSource
        '
        Me.VwAnaIndirizziBindingSource.DataMember = "vw_AnaIndirizzi"
        Me.VwAnaIndirizziBindingSource.DataSource = Me.DataSetIndirizzi
        '
        'Vw_AnaIndirizziTableAdapter
        '
        Me.Vw_AnaIndirizziTableAdapter.ClearBeforeFill = True
        '
        'cntIndirizzi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DG1)
        Me.Name = "cntIndirizzi"
        Me.Size = New System.Drawing.Size(763, 369)
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Z_AnaIndirizziBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetIndirizzi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwAnaIndirizziBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DG1 As System.Windows.Forms.DataGridView
    Friend WithEvents Z_AnaIndirizziBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As ElnoRen.DataSet1
    Friend WithEvents Z_AnaIndirizziTableAdapter As ElnoRen.DataSet1TableAdapters.Z_AnaIndirizziTableAdapter
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InddDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PvreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CapdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CocoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RDataInizio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataFineDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BloccoDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CodEroganteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodDipendenteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VwAnaIndirizziBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetIndirizzi As ElnoRen.DataSetIndirizzi
    Friend WithEvents Vw_AnaIndirizziTableAdapter As ElnoRen.DataSetIndirizziTableAdapters.vw_AnaIndirizziTableAdapter

End Class
