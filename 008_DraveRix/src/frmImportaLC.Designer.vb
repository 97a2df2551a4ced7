<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportaLC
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
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Me.DTRegistrazione = New FeniceUCCore.ucDT()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNomeFile = New System.Windows.Forms.TextBox()
        Me.btnSelezionaFile = New System.Windows.Forms.Button()
        Me.chkImportaTutti = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 228)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(508, 53)
        Me.Pulsantiera.TabIndex = 2
        '
        'DTRegistrazione
        '
        Me.DTRegistrazione.DataMember = ""
        Me.DTRegistrazione.DataSource = Nothing
        Me.DTRegistrazione.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DTRegistrazione.Location = New System.Drawing.Point(12, 80)
        Me.DTRegistrazione.Name = "DTRegistrazione"
        Me.DTRegistrazione.Size = New System.Drawing.Size(112, 23)
        Me.DTRegistrazione.Speciale = False
        Me.DTRegistrazione.TabIndex = 3
        Me.DTRegistrazione.Testo = ""
        Me.DTRegistrazione.Tooltip = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Data di registrazione"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "File da importare"
        '
        'txtNomeFile
        '
        Me.txtNomeFile.Enabled = False
        Me.txtNomeFile.Location = New System.Drawing.Point(12, 27)
        Me.txtNomeFile.Name = "txtNomeFile"
        Me.txtNomeFile.Size = New System.Drawing.Size(418, 23)
        Me.txtNomeFile.TabIndex = 1
        '
        'btnSelezionaFile
        '
        Me.btnSelezionaFile.Location = New System.Drawing.Point(436, 27)
        Me.btnSelezionaFile.Name = "btnSelezionaFile"
        Me.btnSelezionaFile.Size = New System.Drawing.Size(34, 23)
        Me.btnSelezionaFile.TabIndex = 2
        Me.btnSelezionaFile.Text = "..."
        Me.btnSelezionaFile.UseVisualStyleBackColor = True
        '
        'chkImportaTutti
        '
        Me.chkImportaTutti.AutoSize = True
        Me.chkImportaTutti.Location = New System.Drawing.Point(12, 131)
        Me.chkImportaTutti.Name = "chkImportaTutti"
        Me.chkImportaTutti.Size = New System.Drawing.Size(170, 19)
        Me.chkImportaTutti.TabIndex = 6
        Me.chkImportaTutti.Text = "Importa tutte le Label Copy"
        Me.chkImportaTutti.UseVisualStyleBackColor = True
        '
        'frmImportaLC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(508, 281)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkImportaTutti)
        Me.Controls.Add(Me.btnSelezionaFile)
        Me.Controls.Add(Me.txtNomeFile)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTRegistrazione)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Name = "frmImportaLC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IMPORTAZIONE LABLE COPY UNIVERSAL MUSIC"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents DTRegistrazione As FeniceUCCore.ucDT
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtNomeFile As TextBox
    Friend WithEvents btnSelezionaFile As Button
    Friend WithEvents chkImportaTutti As CheckBox
End Class
