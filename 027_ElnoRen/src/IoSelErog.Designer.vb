<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IoSelErog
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Cerca0 = New System.Windows.Forms.ComboBox()
        Me.GAnaErogNumBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New ElnoRen.DataSet1()
        Me.Cerca1 = New System.Windows.Forms.ComboBox()
        Me.GAnaErogAlfaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.G_AnaErogNumTableAdapter = New ElnoRen.DataSet1TableAdapters.G_AnaErogNumTableAdapter()
        Me.G_AnaErogAlfaTableAdapter = New ElnoRen.DataSet1TableAdapters.G_AnaErogAlfaTableAdapter()
        Me.txtPeriodo = New System.Windows.Forms.TextBox()
        CType(Me.GAnaErogNumBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GAnaErogAlfaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cerca0
        '
        Me.Cerca0.BackColor = System.Drawing.Color.Lime
        Me.Cerca0.DataSource = Me.GAnaErogNumBindingSource
        Me.Cerca0.DisplayMember = "CodEro"
        Me.Cerca0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cerca0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cerca0.FormattingEnabled = True
        Me.Cerca0.Location = New System.Drawing.Point(3, 3)
        Me.Cerca0.Name = "Cerca0"
        Me.Cerca0.Size = New System.Drawing.Size(84, 23)
        Me.Cerca0.TabIndex = 0
        Me.Cerca0.ValueMember = "CodErogante"
        '
        'GAnaErogNumBindingSource
        '
        Me.GAnaErogNumBindingSource.DataMember = "G_AnaErogNum"
        Me.GAnaErogNumBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Cerca1
        '
        Me.Cerca1.BackColor = System.Drawing.Color.Lime
        Me.Cerca1.DataSource = Me.GAnaErogAlfaBindingSource
        Me.Cerca1.DisplayMember = "Debr"
        Me.Cerca1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cerca1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cerca1.FormattingEnabled = True
        Me.Cerca1.Location = New System.Drawing.Point(93, 3)
        Me.Cerca1.Name = "Cerca1"
        Me.Cerca1.Size = New System.Drawing.Size(306, 23)
        Me.Cerca1.TabIndex = 1
        Me.Cerca1.ValueMember = "CodErogante"
        '
        'GAnaErogAlfaBindingSource
        '
        Me.GAnaErogAlfaBindingSource.DataMember = "G_AnaErogAlfa"
        Me.GAnaErogAlfaBindingSource.DataSource = Me.DataSet1
        '
        'G_AnaErogNumTableAdapter
        '
        Me.G_AnaErogNumTableAdapter.ClearBeforeFill = True
        '
        'G_AnaErogAlfaTableAdapter
        '
        Me.G_AnaErogAlfaTableAdapter.ClearBeforeFill = True
        '
        'txtPeriodo
        '
        Me.txtPeriodo.Location = New System.Drawing.Point(412, 5)
        Me.txtPeriodo.Name = "txtPeriodo"
        Me.txtPeriodo.Size = New System.Drawing.Size(107, 20)
        Me.txtPeriodo.TabIndex = 2
        '
        'IoSelErog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtPeriodo)
        Me.Controls.Add(Me.Cerca1)
        Me.Controls.Add(Me.Cerca0)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "IoSelErog"
        Me.Size = New System.Drawing.Size(532, 32)
        CType(Me.GAnaErogNumBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GAnaErogAlfaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cerca0 As System.Windows.Forms.ComboBox
    Friend WithEvents Cerca1 As System.Windows.Forms.ComboBox
    Friend WithEvents G_AnaErogTableAdapter As ElnoRen.DataSet1TableAdapters.G_AnaErogNumTableAdapter
    Friend WithEvents GAnaErogBSAlfa As System.Windows.Forms.BindingSource
    Friend WithEvents GAnaErogNumBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As ElnoRen.DataSet1
    Friend WithEvents GAnaErogAlfaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents G_AnaErogNumTableAdapter As ElnoRen.DataSet1TableAdapters.G_AnaErogNumTableAdapter
    Friend WithEvents G_AnaErogAlfaTableAdapter As ElnoRen.DataSet1TableAdapters.G_AnaErogAlfaTableAdapter
    Friend WithEvents txtPeriodo As System.Windows.Forms.TextBox

End Class
