<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostaServer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
		Me.UcImpostaServer1 = New FeniceUCCore.ucImpostaServer
		Me.SuspendLayout()
		'
		'UcImpostaServer1
		'
		Me.UcImpostaServer1.Font = New System.Drawing.Font("Arial", 8.25!)
		Me.UcImpostaServer1.Location = New System.Drawing.Point(7, 8)
		Me.UcImpostaServer1.Name = "UcImpostaServer1"
		Me.UcImpostaServer1.Size = New System.Drawing.Size(345, 106)
		Me.UcImpostaServer1.TabIndex = 0
		'
		'frmImpostaServer
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(355, 118)
		Me.ControlBox = False
		Me.Controls.Add(Me.UcImpostaServer1)
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Name = "frmImpostaServer"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "IMPOSTAZIONE SERVER"
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents UcImpostaServer1 As FeniceUCCore.ucImpostaServer
End Class
