<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIntegraUniemens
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIntegraUniemens))
    Me.txtFilePrincipale = New System.Windows.Forms.TextBox()
    Me.txtFileSecondario = New System.Windows.Forms.TextBox()
    Me.txtDestinazione = New System.Windows.Forms.TextBox()
    Me.txtNomeFile = New System.Windows.Forms.TextBox()
    Me.btnIntegra = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.btnDestinazione = New System.Windows.Forms.Button()
    Me.btnSecondoFile = New System.Windows.Forms.Button()
    Me.btnPrimoFile = New System.Windows.Forms.Button()
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
    '
    'txtFilePrincipale
    '
    Me.txtFilePrincipale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txtFilePrincipale.Location = New System.Drawing.Point(22, 35)
    Me.txtFilePrincipale.Name = "txtFilePrincipale"
    Me.txtFilePrincipale.Size = New System.Drawing.Size(328, 22)
    Me.txtFilePrincipale.TabIndex = 0
    '
    'txtFileSecondario
    '
    Me.txtFileSecondario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txtFileSecondario.Location = New System.Drawing.Point(22, 90)
    Me.txtFileSecondario.Name = "txtFileSecondario"
    Me.txtFileSecondario.Size = New System.Drawing.Size(328, 22)
    Me.txtFileSecondario.TabIndex = 1
    '
    'txtDestinazione
    '
    Me.txtDestinazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txtDestinazione.Location = New System.Drawing.Point(152, 22)
    Me.txtDestinazione.Name = "txtDestinazione"
    Me.txtDestinazione.Size = New System.Drawing.Size(275, 22)
    Me.txtDestinazione.TabIndex = 2
    '
    'txtNomeFile
    '
    Me.txtNomeFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txtNomeFile.Location = New System.Drawing.Point(152, 48)
    Me.txtNomeFile.Name = "txtNomeFile"
    Me.txtNomeFile.Size = New System.Drawing.Size(156, 22)
    Me.txtNomeFile.TabIndex = 3
    '
    'btnIntegra
    '
    Me.btnIntegra.Enabled = False
    Me.btnIntegra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnIntegra.Image = My.Resources.Resources.integra
    Me.btnIntegra.Location = New System.Drawing.Point(387, 18)
    Me.btnIntegra.Name = "btnIntegra"
    Me.btnIntegra.Size = New System.Drawing.Size(95, 93)
    Me.btnIntegra.TabIndex = 6
    Me.btnIntegra.Text = "Integra"
    Me.btnIntegra.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.btnIntegra.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.btnIntegra.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Location = New System.Drawing.Point(19, 14)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(362, 14)
    Me.Label1.TabIndex = 7
    Me.Label1.Text = "Indica percorso del file principale su cui effettuare l'integrazione"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.Location = New System.Drawing.Point(19, 69)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(342, 14)
    Me.Label2.TabIndex = 8
    Me.Label2.Text = "Indica il file con le integrazioni da applicare al file principale"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.btnDestinazione)
    Me.GroupBox1.Controls.Add(Me.Label4)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Controls.Add(Me.txtDestinazione)
    Me.GroupBox1.Controls.Add(Me.txtNomeFile)
    Me.GroupBox1.Location = New System.Drawing.Point(22, 117)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(460, 79)
    Me.GroupBox1.TabIndex = 9
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Opzionale"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(6, 51)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(80, 14)
    Me.Label4.TabIndex = 10
    Me.Label4.Text = "Nome del file"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(6, 25)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(127, 14)
    Me.Label3.TabIndex = 9
    Me.Label3.Text = "Percorso destinazione"
    '
    'btnDestinazione
    '
    Me.btnDestinazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnDestinazione.Image = My.Resources.Resources.folder
    Me.btnDestinazione.Location = New System.Drawing.Point(429, 22)
    Me.btnDestinazione.Name = "btnDestinazione"
    Me.btnDestinazione.Size = New System.Drawing.Size(25, 22)
    Me.btnDestinazione.TabIndex = 11
    Me.btnDestinazione.UseVisualStyleBackColor = True
    '
    'btnSecondoFile
    '
    Me.btnSecondoFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnSecondoFile.Image = My.Resources.Resources.folder
    Me.btnSecondoFile.Location = New System.Drawing.Point(356, 90)
    Me.btnSecondoFile.Name = "btnSecondoFile"
    Me.btnSecondoFile.Size = New System.Drawing.Size(25, 22)
    Me.btnSecondoFile.TabIndex = 5
    Me.btnSecondoFile.UseVisualStyleBackColor = True
    '
    'btnPrimoFile
    '
    Me.btnPrimoFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnPrimoFile.Image = My.Resources.Resources.folder
    Me.btnPrimoFile.Location = New System.Drawing.Point(356, 35)
    Me.btnPrimoFile.Name = "btnPrimoFile"
    Me.btnPrimoFile.Size = New System.Drawing.Size(25, 22)
    Me.btnPrimoFile.TabIndex = 4
    Me.btnPrimoFile.UseVisualStyleBackColor = True
    '
    'frmIntegraUniemens
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.ClientSize = New System.Drawing.Size(494, 208)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.btnIntegra)
    Me.Controls.Add(Me.btnSecondoFile)
    Me.Controls.Add(Me.btnPrimoFile)
    Me.Controls.Add(Me.txtFileSecondario)
    Me.Controls.Add(Me.txtFilePrincipale)
    Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frmIntegraUniemens"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "INTEGRA UNIEMENS"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents txtFilePrincipale As TextBox
  Friend WithEvents txtFileSecondario As TextBox
  Friend WithEvents txtDestinazione As TextBox
  Friend WithEvents txtNomeFile As TextBox
  Friend WithEvents btnPrimoFile As Button
  Friend WithEvents btnSecondoFile As Button
  Friend WithEvents btnIntegra As Button
  Friend WithEvents Label1 As Label
  Friend WithEvents Label2 As Label
  Friend WithEvents GroupBox1 As GroupBox
  Friend WithEvents Label4 As Label
  Friend WithEvents Label3 As Label
  Friend WithEvents btnDestinazione As Button
End Class
