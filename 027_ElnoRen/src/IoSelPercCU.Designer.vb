<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IoSelPercCU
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
        Me.txtCofi = New System.Windows.Forms.TextBox()
        Me.txtCono = New System.Windows.Forms.TextBox()
        Me.cmdAlfCod = New System.Windows.Forms.Button()
        Me.txtPerc = New System.Windows.Forms.ComboBox()
        Me.MODCUBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New ElnoRen.DataSet1()
        Me.MOD_CUTableAdapter = New ElnoRen.DataSet1TableAdapters.MOD_CUTableAdapter()
        CType(Me.MODCUBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCofi
        '
        Me.txtCofi.Location = New System.Drawing.Point(834, 3)
        Me.txtCofi.Name = "txtCofi"
        Me.txtCofi.Size = New System.Drawing.Size(40, 20)
        Me.txtCofi.TabIndex = 8
        '
        'txtCono
        '
        Me.txtCono.BackColor = System.Drawing.Color.Aquamarine
        Me.txtCono.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCono.Location = New System.Drawing.Point(566, 3)
        Me.txtCono.Name = "txtCono"
        Me.txtCono.ReadOnly = True
        Me.txtCono.Size = New System.Drawing.Size(381, 22)
        Me.txtCono.TabIndex = 7
        Me.txtCono.TabStop = False
        '
        'cmdAlfCod
        '
        Me.cmdAlfCod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlfCod.Location = New System.Drawing.Point(3, 3)
        Me.cmdAlfCod.Name = "cmdAlfCod"
        Me.cmdAlfCod.Size = New System.Drawing.Size(36, 23)
        Me.cmdAlfCod.TabIndex = 6
        Me.cmdAlfCod.Text = "A/C"
        Me.cmdAlfCod.UseVisualStyleBackColor = True
        '
        'txtPerc
        '
        Me.txtPerc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtPerc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPerc.BackColor = System.Drawing.Color.PaleGreen
        Me.txtPerc.DataSource = Me.MODCUBindingSource
        Me.txtPerc.DisplayMember = "C"
        Me.txtPerc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerc.FormattingEnabled = True
        Me.txtPerc.Location = New System.Drawing.Point(46, 3)
        Me.txtPerc.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPerc.Name = "txtPerc"
        Me.txtPerc.Size = New System.Drawing.Size(513, 23)
        Me.txtPerc.TabIndex = 5
        Me.txtPerc.ValueMember = "CodFisc"
        '
        'MODCUBindingSource
        '
        Me.MODCUBindingSource.DataMember = "MOD_CU"
        Me.MODCUBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MOD_CUTableAdapter
        '
        Me.MOD_CUTableAdapter.ClearBeforeFill = True
        '
        'IoSelPercCU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtCofi)
        Me.Controls.Add(Me.txtCono)
        Me.Controls.Add(Me.cmdAlfCod)
        Me.Controls.Add(Me.txtPerc)
        Me.Name = "IoSelPercCU"
        Me.Size = New System.Drawing.Size(833, 30)
        CType(Me.MODCUBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCofi As System.Windows.Forms.TextBox
    Friend WithEvents txtCono As System.Windows.Forms.TextBox
    Friend WithEvents cmdAlfCod As System.Windows.Forms.Button
    Friend WithEvents txtPerc As System.Windows.Forms.ComboBox
    Friend WithEvents MODCUBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As ElnoRen.DataSet1
    Friend WithEvents MOD_CUTableAdapter As ElnoRen.DataSet1TableAdapters.MOD_CUTableAdapter

End Class
