<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cntComune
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
        Me.cmbComune = New System.Windows.Forms.ComboBox
        Me.ComuniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New ElnoRen.DataSet1
        Me.ComuniTableAdapter = New ElnoRen.DataSet1TableAdapters.ComuniTableAdapter
        CType(Me.ComuniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbComune
        '
        Me.cmbComune.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbComune.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbComune.DataSource = Me.ComuniBindingSource
        Me.cmbComune.DisplayMember = "Comune"
        Me.cmbComune.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbComune.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComune.FormattingEnabled = True
        Me.cmbComune.Location = New System.Drawing.Point(0, 0)
        Me.cmbComune.Name = "cmbComune"
        Me.cmbComune.Size = New System.Drawing.Size(328, 24)
        Me.cmbComune.TabIndex = 0
        Me.cmbComune.ValueMember = "Codice"
        '
        'ComuniBindingSource
        '
        Me.ComuniBindingSource.DataMember = "Comuni"
        Me.ComuniBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ComuniTableAdapter
        '
        Me.ComuniTableAdapter.ClearBeforeFill = True
        '
        'cntComune
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbComune)
        Me.Name = "cntComune"
        Me.Size = New System.Drawing.Size(332, 27)
        CType(Me.ComuniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbComune As System.Windows.Forms.ComboBox
    Friend WithEvents DataSet1 As ElnoRen.DataSet1
    Friend WithEvents ComuniBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ComuniTableAdapter As ElnoRen.DataSet1TableAdapters.ComuniTableAdapter

End Class
