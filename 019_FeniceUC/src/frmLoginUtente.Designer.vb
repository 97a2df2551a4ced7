<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoginUtente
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

    'NOTA: la procedura che segue è richiesta da Esplora  Progetto/Soluzione di Windows Form.
    'Può essere modificata in Esplora  Progetto/Soluzione di Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CLogin = New FeniceUC.ucLogin()
        Me.SuspendLayout()
        '
        'CLogin
        '
        Me.CLogin.BackColor = System.Drawing.Color.Transparent
        Me.CLogin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CLogin.Location = New System.Drawing.Point(12, 13)
        Me.CLogin.Name = "CLogin"
        Me.CLogin.Size = New System.Drawing.Size(281, 190)
        Me.CLogin.TabIndex = 0
        '
        'frmLoginUtente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(303, 205)
        Me.ControlBox = False
        Me.Controls.Add(Me.CLogin)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(319, 244)
        Me.MinimumSize = New System.Drawing.Size(319, 244)
        Me.Name = "frmLoginUtente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LOGIN"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CLogin As FeniceUC.ucLogin
End Class
