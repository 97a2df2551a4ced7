<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTN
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
        Me.C1TN = MyBase.C1TX ' the text box of ucTextBox, which this control extends
        CType(Me.C1TN, System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'C1TN
        '
        Me.C1TN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.C1TN.DataType = GetType(Integer)
        Me.C1TN.Location = New System.Drawing.Point(0, 0)
        Me.C1TN.Name = "C1TN"
        Me.C1TN.Size = New System.Drawing.Size(94, 23)
        Me.C1TN.Styles.Default.BackColor = System.Drawing.Color.White
        Me.C1TN.Styles.Focused.BackColor = System.Drawing.Color.LightCyan
        Me.C1TN.TabIndex = 14
        Me.C1TN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ucTN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Font = New System.Drawing.Font("Arial", 9!)
        Me.Name = "ucTN"
        Me.Size = New System.Drawing.Size(94, 23)
        CType(Me.C1TN, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents C1TN As C1.Win.Input.C1TextBox
End Class
