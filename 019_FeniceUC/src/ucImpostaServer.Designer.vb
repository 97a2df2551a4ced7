<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucImpostaServer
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
        Me.cntServer = New FeniceUC.ucListaServerSQL()
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.SuspendLayout()
        '
        'cntServer
        '
        Me.cntServer.Location = New System.Drawing.Point(3, 4)
        Me.cntServer.Name = "cntServer"
        Me.cntServer.NomeServer = ""
        Me.cntServer.Size = New System.Drawing.Size(336, 34)
        Me.cntServer.TabIndex = 0
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(6, 43)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(227, 52)
        Me.Pulsantiera.TabIndex = 1
        '
        'ucImpostaServer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.cntServer)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucImpostaServer"
        Me.Size = New System.Drawing.Size(339, 98)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cntServer As ucListaServerSQL
    Friend WithEvents Pulsantiera As ucPulsantiera
End Class
