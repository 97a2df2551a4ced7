Imports System.Windows.Forms
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPulsante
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
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.cmd = New C1.Win.C1Input.C1Button()
		Me.Tooltip1 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
		CType(Me.cmd,System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'cmd
		'
		Me.cmd.AutoEllipsis = true
		Me.cmd.Cursor = System.Windows.Forms.Cursors.Hand
		Me.cmd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
		Me.cmd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.cmd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd.Location = New System.Drawing.Point(0, 0)
		Me.cmd.Name = "cmd"
		Me.cmd.Size = New System.Drawing.Size(115, 51)
		Me.cmd.TabIndex = 91
		Me.cmd.Tag = ""
		Me.cmd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd.UseVisualStyleBackColor = true
		Me.cmd.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
		'
		'Tooltip1
		'
		Me.Tooltip1.Font = New System.Drawing.Font("Tahoma", 8!)
		Me.Tooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
		'
		'ucPulsante
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Transparent
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Controls.Add(Me.cmd)
		Me.Name = "ucPulsante"
		Me.Size = New System.Drawing.Size(116, 54)
		CType(Me.cmd,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)

End Sub

	Friend WithEvents cmd As C1.Win.C1Input.C1Button
	Friend WithEvents Tooltip1 As C1.Win.C1SuperTooltip.C1SuperTooltip
End Class
