<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucND
    Inherits FeniceUCCore.ucTextBox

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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'E' possibile modificarla in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.C1ND = MyBase.C1TX ' the text box of ucTextBox, which this control extends
        CType(Me.C1ND, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1ND
        '
        Me.C1ND.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.C1ND.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.C1ND.Location = New System.Drawing.Point(0, 0)
        Me.C1ND.Name = "C1ND"
        Me.C1ND.Size = New System.Drawing.Size(112, 23)
        Me.C1ND.Styles.Default.BackColor = System.Drawing.Color.White
        Me.C1ND.Styles.Focused.BackColor = System.Drawing.Color.LightCyan
        Me.C1ND.TabIndex = 15
        Me.C1ND.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.C1ND.Value = ""
        '
        'ucND
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "ucND"
        Me.Size = New System.Drawing.Size(112, 23)
        CType(Me.C1ND, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1ND As C1.Win.Input.C1TextBox
End Class
