<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTextBox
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.C1TX = New C1.Win.Input.C1TextBox()
        Me.C1STT = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        CType(Me.C1TX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1TX
        '
        Me.C1TX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.C1TX.AutoSize = False
        Me.C1TX.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.C1TX.ErrorInfo.ShowErrorMessage = False
        Me.C1TX.Font = New System.Drawing.Font("Arial", 9!)
        Me.C1TX.Location = New System.Drawing.Point(0, 0)
        Me.C1TX.Multiline = True
        Me.C1TX.Name = "C1TX"
        Me.C1TX.Size = New System.Drawing.Size(174, 23)
        Me.C1TX.Styles.Default.BackColor = System.Drawing.Color.White
        Me.C1TX.Styles.Focused.BackColor = System.Drawing.Color.LightCyan
        Me.C1TX.TabIndex = 12
        Me.C1TX.Value = ""
        '
        'C1STT
        '
        Me.C1STT.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.C1STT.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'ucTextBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.C1TX)
        Me.Name = "ucTX"
        Me.Size = New System.Drawing.Size(177, 23)
        CType(Me.C1TX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents C1STT As C1.Win.SuperTooltip.C1SuperTooltip
    Public WithEvents C1TX As C1.Win.Input.C1TextBox

End Class
