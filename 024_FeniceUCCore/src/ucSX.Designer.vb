<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSX
    Inherits FeniceUCCore.ucTextBox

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucSX))
        Me.C1SX = MyBase.C1TX ' the text box of ucTextBox, which this control extends
        Me.C1SuperTooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        CType(Me.C1SX, System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'C1SX
        '
        Me.C1SX.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.C1SX.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.C1SX.Location = New System.Drawing.Point(0, 0)
        Me.C1SX.MaxLength = 1
        Me.C1SX.Name = "C1SX"
        Me.C1SX.Size = New System.Drawing.Size(112, 23)
        Me.C1SX.Styles.Default.BackColor = System.Drawing.Color.White
        Me.C1SX.Styles.Focused.BackColor = System.Drawing.Color.LightCyan
        Me.C1SX.TabIndex = 14
        Me.C1SuperTooltip1.SetToolTip(Me.C1SX, resources.GetString("C1SX.ToolTip"))
        Me.C1SX.Value = ""
        '
        'C1SuperTooltip1
        '
        Me.C1SuperTooltip1.Font = New System.Drawing.Font("Tahoma", 8!)
        Me.C1SuperTooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'ucSX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Font = New System.Drawing.Font("Arial", 9!)
        Me.Name = "ucSX"
        Me.Size = New System.Drawing.Size(112, 23)
        CType(Me.C1SX, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents C1SX As C1.Win.Input.C1TextBox
    Friend WithEvents C1SuperTooltip1 As C1.Win.SuperTooltip.C1SuperTooltip
End Class
