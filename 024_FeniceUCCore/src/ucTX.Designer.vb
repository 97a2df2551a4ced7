<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTX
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
        Me.C1TX = MyBase.C1TX ' the text box of ucTextBox, which this control extends
        CType(Me.C1TX, System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'C1TX
        '
        Me.C1TX.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.C1TX.AutoSize = false
        Me.C1TX.Font = New System.Drawing.Font("Arial", 9!)
        Me.C1TX.Location = New System.Drawing.Point(0, 0)
        Me.C1TX.Multiline = true
        Me.C1TX.Name = "C1TX"
        Me.C1TX.Size = New System.Drawing.Size(112, 23)
        Me.C1TX.Styles.Default.BackColor = System.Drawing.Color.White
        Me.C1TX.Styles.Focused.BackColor = System.Drawing.Color.LightCyan
        Me.C1TX.TabIndex = 12
        Me.C1TX.Value = ""
        '
        'ucTX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "ucTX"
        Me.Size = New System.Drawing.Size(112, 23)
        CType(Me.C1TX, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents C1TX As C1.Win.Input.C1TextBox
End Class
