<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgBox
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.txMex = New System.Windows.Forms.TextBox()
        Me.Pb = New System.Windows.Forms.PictureBox()
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.chkTutti = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.Pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblTitolo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(585, 38)
        Me.Panel1.TabIndex = 0
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitolo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Black
        Me.lblTitolo.Location = New System.Drawing.Point(3, 8)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(578, 22)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Label1"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txMex
        '
        Me.txMex.BackColor = System.Drawing.Color.Gainsboro
        Me.txMex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txMex.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.txMex.ForeColor = System.Drawing.Color.Black
        Me.txMex.Location = New System.Drawing.Point(106, 44)
        Me.txMex.Multiline = True
        Me.txMex.Name = "txMex"
        Me.txMex.ReadOnly = True
        Me.txMex.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txMex.Size = New System.Drawing.Size(475, 213)
        Me.txMex.TabIndex = 1
        Me.txMex.TabStop = False
        Me.txMex.Text = "Messaggio di errore"
        '
        'Pb
        '
        Me.Pb.Location = New System.Drawing.Point(7, 44)
        Me.Pb.Name = "Pb"
        Me.Pb.Size = New System.Drawing.Size(93, 91)
        Me.Pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pb.TabIndex = 2
        Me.Pb.TabStop = False
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 260)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(585, 63)
        Me.Pulsantiera.TabIndex = 3
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'chkTutti
        '
        Me.chkTutti.AutoSize = True
        Me.chkTutti.Location = New System.Drawing.Point(3, 235)
        Me.chkTutti.Name = "chkTutti"
        Me.chkTutti.Size = New System.Drawing.Size(100, 19)
        Me.chkTutti.TabIndex = 4
        Me.chkTutti.Text = "Applica a tutti"
        Me.chkTutti.UseVisualStyleBackColor = True
        '
        'frmMsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 323)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkTutti)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.Pb)
        Me.Controls.Add(Me.txMex)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmMsgBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        CType(Me.Pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblTitolo As Label
    Friend WithEvents txMex As TextBox
    Friend WithEvents Pb As PictureBox
    Friend WithEvents Pulsantiera As ucPulsantiera
    Friend WithEvents Timer1 As Timer
    Friend WithEvents chkTutti As CheckBox
End Class
