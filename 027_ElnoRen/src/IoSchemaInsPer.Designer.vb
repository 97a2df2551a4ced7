<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IoSchemaInsPer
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
        Me.txtSchema = New System.Windows.Forms.ComboBox
        Me.ZCampiPerSchemiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New ElnoRen.DataSet2
        Me.cmdAlfCod = New System.Windows.Forms.Button
        Me.txtDescrizione = New System.Windows.Forms.TextBox
        Me.Z_CampiPerSchemiTableAdapter = New ElnoRen.DataSet2TableAdapters.Z_CampiPerSchemiTableAdapter
        CType(Me.ZCampiPerSchemiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSchema
        '
        Me.txtSchema.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtSchema.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtSchema.BackColor = System.Drawing.Color.Lime
        Me.txtSchema.DataSource = Me.ZCampiPerSchemiBindingSource
        Me.txtSchema.DisplayMember = "DescrSchema"
        Me.txtSchema.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchema.FormattingEnabled = True
        Me.txtSchema.Location = New System.Drawing.Point(43, 0)
        Me.txtSchema.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSchema.Name = "txtSchema"
        Me.txtSchema.Size = New System.Drawing.Size(394, 23)
        Me.txtSchema.TabIndex = 0
        Me.txtSchema.ValueMember = "IDSchema"
        '
        'ZCampiPerSchemiBindingSource
        '
        Me.ZCampiPerSchemiBindingSource.DataMember = "Z_CampiPerSchemi"
        Me.ZCampiPerSchemiBindingSource.DataSource = Me.DataSet2
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cmdAlfCod
        '
        Me.cmdAlfCod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlfCod.Location = New System.Drawing.Point(0, 0)
        Me.cmdAlfCod.Name = "cmdAlfCod"
        Me.cmdAlfCod.Size = New System.Drawing.Size(36, 23)
        Me.cmdAlfCod.TabIndex = 1
        Me.cmdAlfCod.Text = "A/C"
        Me.cmdAlfCod.UseVisualStyleBackColor = True
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ZCampiPerSchemiBindingSource, "Descrizione", True))
        Me.txtDescrizione.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(444, 0)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(381, 22)
        Me.txtDescrizione.TabIndex = 3
        Me.txtDescrizione.TabStop = False
        '
        'Z_CampiPerSchemiTableAdapter
        '
        Me.Z_CampiPerSchemiTableAdapter.ClearBeforeFill = True
        '
        'IoSchemaInsPer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.cmdAlfCod)
        Me.Controls.Add(Me.txtSchema)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "IoSchemaInsPer"
        Me.Size = New System.Drawing.Size(829, 25)
        CType(Me.ZCampiPerSchemiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSchema As System.Windows.Forms.ComboBox
    Friend WithEvents cmdAlfCod As System.Windows.Forms.Button
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents ZCampiPerSchemiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet2 As ElnoRen.DataSet2
    Friend WithEvents Z_CampiPerSchemiTableAdapter As ElnoRen.DataSet2TableAdapters.Z_CampiPerSchemiTableAdapter

End Class
