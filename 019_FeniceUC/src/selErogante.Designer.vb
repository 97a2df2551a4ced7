Imports APWComponentForm
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class selErogante
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla nell'editor del codice. 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmbErog = New System.Windows.Forms.ComboBox()
        Me.cmdAlfCod = New System.Windows.Forms.Button()
        Me.DataSet1 = New FeniceUC.DataSet1()
        Me.GAnaErogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.G_AnaErogTableAdapter = New FeniceUC.DataSet1TableAdapters.G_AnaErogTableAdapter()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GAnaErogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbErog
        '
        Me.cmbErog.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbErog.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbErog.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbErog.DataSource = Me.GAnaErogBindingSource
        Me.cmbErog.DisplayMember = "C"
        Me.cmbErog.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.cmbErog.FormattingEnabled = True
        Me.cmbErog.Location = New System.Drawing.Point(42, 1)
        Me.cmbErog.Name = "cmbErog"
        Me.cmbErog.Size = New System.Drawing.Size(459, 22)
        Me.cmbErog.TabIndex = 1
        Me.cmbErog.ValueMember = "CodErogante"
        '
        'cmdAlfCod
        '
        Me.cmdAlfCod.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAlfCod.Location = New System.Drawing.Point(3, 1)
        Me.cmdAlfCod.Name = "cmdAlfCod"
        Me.cmdAlfCod.Size = New System.Drawing.Size(36, 23)
        Me.cmdAlfCod.TabIndex = 2
        Me.cmdAlfCod.Text = "A/C"
        Me.cmdAlfCod.UseVisualStyleBackColor = True
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GAnaErogBindingSource
        '
        Me.GAnaErogBindingSource.DataMember = "G_AnaErog"
        Me.GAnaErogBindingSource.DataSource = Me.DataSet1
        '
        'G_AnaErogTableAdapter
        '
        Me.G_AnaErogTableAdapter.ClearBeforeFill = True
        '
        'selErogante
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.cmdAlfCod)
        Me.Controls.Add(Me.cmbErog)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.Name = "selErogante"
        Me.Size = New System.Drawing.Size(503, 25)
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GAnaErogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbErog As ComboBox
    Friend WithEvents cmdAlfCod As Button
    Friend WithEvents GAnaErogBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents G_AnaErogTableAdapter As DataSet1TableAdapters.G_AnaErogTableAdapter
End Class
