<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostaServer
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImpostaServer))
        Me.UcImpostaServer1 = New FeniceUC.ucImpostaServer()
        Me.SuspendLayout()
        '
        'UcImpostaServer1
        '
        Me.UcImpostaServer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcImpostaServer1.Location = New System.Drawing.Point(7, 8)
        Me.UcImpostaServer1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.UcImpostaServer1.Name = "UcImpostaServer1"
        Me.UcImpostaServer1.Size = New System.Drawing.Size(338, 106)
        Me.UcImpostaServer1.TabIndex = 0
        '
        'frmImpostaServer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(349, 118)
        Me.ControlBox = False
        Me.Controls.Add(Me.UcImpostaServer1)
        Me.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "frmImpostaServer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IMPOSTAZIONE SERVER"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UcImpostaServer1 As FeniceUC.ucImpostaServer

End Class
