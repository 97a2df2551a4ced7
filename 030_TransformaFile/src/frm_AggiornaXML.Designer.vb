<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AggiornaXML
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_AggiornaXML))
    Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
    Me.TextBox1 = New System.Windows.Forms.TextBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.lblFilePrincipale = New System.Windows.Forms.Label()
    Me.Pulsantiera = New FeniceUC.ucPulsantiera()
    Me.btnSfoglia = New FeniceUC.ucPulsante()
    Me.btnSfogliaPrincipale = New FeniceUC.ucPulsante()
    Me.SuspendLayout()
    '
    'TextBox1
    '
    Me.TextBox1.Enabled = False
    Me.TextBox1.Location = New System.Drawing.Point(12, 136)
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New System.Drawing.Size(320, 22)
    Me.TextBox1.TabIndex = 4
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Consolas", 9.0!)
    Me.Label1.Location = New System.Drawing.Point(13, 72)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(217, 14)
    Me.Label1.TabIndex = 6
    Me.Label1.Text = "Seleziona i file da aggiornare"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Consolas", 9.0!)
    Me.Label2.Location = New System.Drawing.Point(13, 119)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(280, 14)
    Me.Label2.TabIndex = 7
    Me.Label2.Text = "Percorso in cui verranno salvati i file"
    '
    'lblFilePrincipale
    '
    Me.lblFilePrincipale.AutoSize = True
    Me.lblFilePrincipale.Font = New System.Drawing.Font("Consolas", 9.0!)
    Me.lblFilePrincipale.Location = New System.Drawing.Point(13, 26)
    Me.lblFilePrincipale.Name = "lblFilePrincipale"
    Me.lblFilePrincipale.Size = New System.Drawing.Size(210, 14)
    Me.lblFilePrincipale.TabIndex = 10
    Me.lblFilePrincipale.Text = "Seleziona il file principale:"
    '
    'Pulsantiera
    '
    Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
    Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Pulsantiera.Location = New System.Drawing.Point(3, 164)
    Me.Pulsantiera.Name = "Pulsantiera"
    Me.Pulsantiera.Size = New System.Drawing.Size(338, 62)
    Me.Pulsantiera.TabIndex = 11
    '
    'btnSfoglia
    '
    Me.btnSfoglia.BackColor = System.Drawing.Color.Transparent
    Me.btnSfoglia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btnSfoglia.Location = New System.Drawing.Point(236, 57)
    Me.btnSfoglia.Name = "btnSfoglia"
    Me.btnSfoglia.Size = New System.Drawing.Size(96, 32)
    Me.btnSfoglia.TabIndex = 12
    '
    'btnSfogliaPrincipale
    '
    Me.btnSfogliaPrincipale.BackColor = System.Drawing.Color.Transparent
    Me.btnSfogliaPrincipale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btnSfogliaPrincipale.Location = New System.Drawing.Point(236, 17)
    Me.btnSfogliaPrincipale.Name = "btnSfogliaPrincipale"
    Me.btnSfogliaPrincipale.Size = New System.Drawing.Size(96, 34)
    Me.btnSfogliaPrincipale.TabIndex = 13
    '
    'frm_AggiornaXML
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(344, 228)
    Me.Controls.Add(Me.btnSfogliaPrincipale)
    Me.Controls.Add(Me.btnSfoglia)
    Me.Controls.Add(Me.Pulsantiera)
    Me.Controls.Add(Me.lblFilePrincipale)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.TextBox1)
    Me.Font = New System.Drawing.Font("Consolas", 9.0!)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frm_AggiornaXML"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "APP - Aggiorna XML"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents lblFilePrincipale As System.Windows.Forms.Label
  Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
  Friend WithEvents btnSfoglia As FeniceUC.ucPulsante
  Friend WithEvents btnSfogliaPrincipale As FeniceUC.ucPulsante
End Class
