<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.lblLicenza = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.lblIntestatario = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Versione = New System.Windows.Forms.Label()
        Me.pnlLogo_sh = New System.Windows.Forms.Panel()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlLogo.Location = New System.Drawing.Point(211, 0)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(217, 91)
        Me.pnlLogo.TabIndex = 12
        '
        'lblLicenza
        '
        Me.lblLicenza.AutoSize = True
        Me.lblLicenza.BackColor = System.Drawing.Color.Transparent
        Me.lblLicenza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenza.ForeColor = System.Drawing.Color.Black
        Me.lblLicenza.Location = New System.Drawing.Point(456, 9)
        Me.lblLicenza.Name = "lblLicenza"
        Me.lblLicenza.Size = New System.Drawing.Size(123, 16)
        Me.lblLicenza.TabIndex = 13
        Me.lblLicenza.Text = "Licenza rilasciata a:"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(1, 279)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(636, 162)
        Me.RichTextBox1.TabIndex = 15
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'btnChiudi
        '
        Me.btnChiudi.Location = New System.Drawing.Point(549, 447)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(75, 23)
        Me.btnChiudi.TabIndex = 16
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.UseVisualStyleBackColor = True
        '
        'lblIntestatario
        '
        Me.lblIntestatario.BackColor = System.Drawing.Color.Transparent
        Me.lblIntestatario.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntestatario.ForeColor = System.Drawing.Color.Black
        Me.lblIntestatario.Location = New System.Drawing.Point(456, 35)
        Me.lblIntestatario.Name = "lblIntestatario"
        Me.lblIntestatario.Size = New System.Drawing.Size(150, 79)
        Me.lblIntestatario.TabIndex = 18
        Me.lblIntestatario.Text = "Licenza rilasciata a:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(241, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 105)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Versione
        '
        Me.Versione.AutoSize = True
        Me.Versione.BackColor = System.Drawing.Color.Transparent
        Me.Versione.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Versione.ForeColor = System.Drawing.Color.Black
        Me.Versione.Location = New System.Drawing.Point(456, 127)
        Me.Versione.Name = "Versione"
        Me.Versione.Size = New System.Drawing.Size(62, 16)
        Me.Versione.TabIndex = 20
        Me.Versione.Text = "Versione"
        '
        'pnlLogo_sh
        '
        Me.pnlLogo_sh.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo_sh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlLogo_sh.Location = New System.Drawing.Point(459, 192)
        Me.pnlLogo_sh.Name = "pnlLogo_sh"
        Me.pnlLogo_sh.Size = New System.Drawing.Size(127, 42)
        Me.pnlLogo_sh.TabIndex = 22
        '
        'Copyright
        '
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Copyright.ForeColor = System.Drawing.Color.Black
        Me.Copyright.Location = New System.Drawing.Point(462, 155)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(162, 35)
        Me.Copyright.TabIndex = 21
        Me.Copyright.Text = "Copyright"
        Me.Copyright.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(636, 475)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlLogo_sh)
        Me.Controls.Add(Me.Copyright)
        Me.Controls.Add(Me.Versione)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblIntestatario)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.lblLicenza)
        Me.Controls.Add(Me.pnlLogo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents lblLicenza As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents lblIntestatario As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Versione As System.Windows.Forms.Label
    Friend WithEvents pnlLogo_sh As System.Windows.Forms.Panel
    Friend WithEvents Copyright As System.Windows.Forms.Label
End Class
