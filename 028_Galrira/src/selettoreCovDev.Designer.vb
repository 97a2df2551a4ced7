<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class selettoreCovDev
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.cmbcovo = New System.Windows.Forms.ComboBox()
        Me.ZSCaTe1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AppEro = New Galrira.AppEro()
        Me.Z_SCaTe1TableAdapter = New Galrira.AppEroTableAdapters.Z_SCaTe1TableAdapter()
        Me.Tooltip1 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZSCaTe1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppEro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1Button1
        '
        Me.C1Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.C1Button1.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.C1Button1.Location = New System.Drawing.Point(0, 0)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(41, 22)
        Me.C1Button1.TabIndex = 1
        Me.C1Button1.Text = "C"
        Me.C1Button1.UseVisualStyleBackColor = True
        Me.C1Button1.VisualStyle = C1.Win.C1Input.VisualStyle.Control
        Me.C1Button1.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Control
        '
        'cmbcovo
        '
        Me.cmbcovo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbcovo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbcovo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbcovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbcovo.DataSource = Me.ZSCaTe1BindingSource
        Me.cmbcovo.DisplayMember = "Cod_Dev"
        Me.cmbcovo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbcovo.FormattingEnabled = True
        Me.cmbcovo.Location = New System.Drawing.Point(50, 0)
        Me.cmbcovo.Name = "cmbcovo"
        Me.cmbcovo.Size = New System.Drawing.Size(250, 22)
        Me.cmbcovo.TabIndex = 10
        Me.cmbcovo.ValueMember = "Covo"
        '
        'ZSCaTe1BindingSource
        '
        Me.ZSCaTe1BindingSource.DataMember = "Z_SCaTe1"
        Me.ZSCaTe1BindingSource.DataSource = Me.AppEro
        '
        'AppEro
        '
        Me.AppEro.DataSetName = "AppEro"
        Me.AppEro.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Z_SCaTe1TableAdapter
        '
        Me.Z_SCaTe1TableAdapter.ClearBeforeFill = True
        '
        'Tooltip1
        '
        Me.Tooltip1.BackgroundGradient = C1.Win.C1SuperTooltip.BackgroundGradient.LightSteelBlue
        Me.Tooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip1.IsBalloon = True
        Me.Tooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'selettoreCovDev
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.cmbcovo)
        Me.Controls.Add(Me.C1Button1)
        Me.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Name = "selettoreCovDev"
        Me.Size = New System.Drawing.Size(300, 22)
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZSCaTe1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppEro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents cmbcovo As Windows.Forms.ComboBox
    Friend WithEvents ZSCaTe1BindingSource As Windows.Forms.BindingSource
    Friend WithEvents AppEro As AppEro
    Friend WithEvents Z_SCaTe1TableAdapter As AppEroTableAdapters.Z_SCaTe1TableAdapter
    Friend WithEvents Tooltip1 As C1.Win.C1SuperTooltip.C1SuperTooltip
End Class
