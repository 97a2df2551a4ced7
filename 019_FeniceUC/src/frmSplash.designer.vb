<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Versione = New System.Windows.Forms.Label()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.pnlLogo_azienda = New System.Windows.Forms.Panel()
        Me.pnlLogo_sh = New System.Windows.Forms.Panel()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.lblTestoLibero = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Versione
        '
        Me.Versione.BackColor = System.Drawing.Color.Transparent
        Me.Versione.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Versione.ForeColor = System.Drawing.Color.Black
        Me.Versione.Location = New System.Drawing.Point(369, 94)
        Me.Versione.Name = "Versione"
        Me.Versione.Size = New System.Drawing.Size(117, 26)
        Me.Versione.TabIndex = 8
        Me.Versione.Text = "Versione"
        Me.Versione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Copyright
        '
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Copyright.ForeColor = System.Drawing.Color.Black
        Me.Copyright.Location = New System.Drawing.Point(324, 120)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(162, 35)
        Me.Copyright.TabIndex = 9
        Me.Copyright.Text = "Copyright"
        Me.Copyright.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'pnlLogo_azienda
        '
        Me.pnlLogo_azienda.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo_azienda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlLogo_azienda.Location = New System.Drawing.Point(294, 221)
        Me.pnlLogo_azienda.Name = "pnlLogo_azienda"
        Me.pnlLogo_azienda.Size = New System.Drawing.Size(192, 113)
        Me.pnlLogo_azienda.TabIndex = 10
        '
        'pnlLogo_sh
        '
        Me.pnlLogo_sh.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo_sh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlLogo_sh.Location = New System.Drawing.Point(359, 157)
        Me.pnlLogo_sh.Name = "pnlLogo_sh"
        Me.pnlLogo_sh.Size = New System.Drawing.Size(127, 42)
        Me.pnlLogo_sh.TabIndex = 11
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlLogo.Location = New System.Drawing.Point(215, 15)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(271, 68)
        Me.pnlLogo.TabIndex = 11
        '
        'lblTestoLibero
        '
        Me.lblTestoLibero.BackColor = System.Drawing.Color.Transparent
        Me.lblTestoLibero.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestoLibero.ForeColor = System.Drawing.Color.Black
        Me.lblTestoLibero.Location = New System.Drawing.Point(155, 337)
        Me.lblTestoLibero.Name = "lblTestoLibero"
        Me.lblTestoLibero.Size = New System.Drawing.Size(331, 26)
        Me.lblTestoLibero.TabIndex = 12
        Me.lblTestoLibero.Text = "Label1"
        Me.lblTestoLibero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(514, 368)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTestoLibero)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.pnlLogo_sh)
        Me.Controls.Add(Me.pnlLogo_azienda)
        Me.Controls.Add(Me.Copyright)
        Me.Controls.Add(Me.Versione)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Versione As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents pnlLogo_azienda As System.Windows.Forms.Panel
    Friend WithEvents pnlLogo_sh As System.Windows.Forms.Panel
    Friend WithEvents pnlLogo As Panel
    Friend WithEvents lblTestoLibero As Label
End Class
