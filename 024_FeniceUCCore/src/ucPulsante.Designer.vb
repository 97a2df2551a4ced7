<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPulsante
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'E' possibile modificarla in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmd = New C1.Win.Input.C1Button()
        Me.Tooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd
        '
        Me.cmd.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cmd.Location = New System.Drawing.Point(0, 0)
        Me.cmd.Name = "cmd"
        Me.cmd.Size = New System.Drawing.Size(115, 51)
        Me.cmd.TabIndex = 0
        Me.cmd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Tooltip1
        '
        Me.Tooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'ucPulsante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmd)
        Me.Name = "ucPulsante"
        Me.Size = New System.Drawing.Size(116, 53)
        CType(Me.cmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd As C1.Win.Input.C1Button
    Friend WithEvents Tooltip1 As C1.Win.SuperTooltip.C1SuperTooltip
End Class
