<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class selettoreErog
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

    'Richiesto da Progettazione Windows Form.
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmbErog = New System.Windows.Forms.ComboBox()
        Me.GAnaErog1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AppEro = New Galrira.AppEro()
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.G_AnaErog1TableAdapter = New Galrira.AppEroTableAdapters.G_AnaErog1TableAdapter()
        Me.TooltipErog = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        CType(Me.GAnaErog1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppEro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbErog
        '
        Me.cmbErog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbErog.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbErog.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbErog.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbErog.DataSource = Me.GAnaErog1BindingSource
        Me.cmbErog.DisplayMember = "ErogD"
        Me.cmbErog.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbErog.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.cmbErog.FormattingEnabled = True
        Me.cmbErog.Location = New System.Drawing.Point(50, 0)
        Me.cmbErog.Name = "cmbErog"
        Me.cmbErog.Size = New System.Drawing.Size(250, 22)
        Me.cmbErog.TabIndex = 11
        Me.cmbErog.ValueMember = "CodErogante"
        '
        'GAnaErog1BindingSource
        '
        Me.GAnaErog1BindingSource.DataMember = "G_AnaErog1"
        Me.GAnaErog1BindingSource.DataSource = Me.AppEro
        '
        'AppEro
        '
        Me.AppEro.DataSetName = "AppEro"
        Me.AppEro.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'C1Button1
        '
        Me.C1Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.C1Button1.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.C1Button1.Location = New System.Drawing.Point(0, 0)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(41, 22)
        Me.C1Button1.TabIndex = 12
        Me.C1Button1.Text = "C"
        Me.C1Button1.UseVisualStyleBackColor = True
        Me.C1Button1.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Silver
        Me.C1Button1.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Silver
        '
        'G_AnaErog1TableAdapter
        '
        Me.G_AnaErog1TableAdapter.ClearBeforeFill = True
        '
        'TooltipErog
        '
        Me.TooltipErog.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TooltipErog.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'selettoreErog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.cmbErog)
        Me.Name = "selettoreErog"
        Me.Size = New System.Drawing.Size(300, 22)
        CType(Me.GAnaErog1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppEro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbErog As System.Windows.Forms.ComboBox
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents GAnaErog1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AppEro As Galrira.AppEro
    Friend WithEvents G_AnaErog1TableAdapter As Galrira.AppEroTableAdapters.G_AnaErog1TableAdapter
    Friend WithEvents TooltipErog As C1.Win.C1SuperTooltip.C1SuperTooltip
End Class
