<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgBox
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txMex = New System.Windows.Forms.TextBox()
        Me.Pb = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        CType(Me.Pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txMex
        '
        Me.txMex.BackColor = System.Drawing.Color.Gainsboro
        Me.txMex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txMex.Cursor = System.Windows.Forms.Cursors.Default
        Me.txMex.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMex.ForeColor = System.Drawing.Color.Black
        Me.txMex.Location = New System.Drawing.Point(106, 44)
        Me.txMex.Multiline = True
        Me.txMex.Name = "txMex"
        Me.txMex.ReadOnly = True
        Me.txMex.Size = New System.Drawing.Size(475, 213)
        Me.txMex.TabIndex = 20
        Me.txMex.Text = "Messaggio di errore"
        '
        'Pb
        '
        Me.Pb.Location = New System.Drawing.Point(7, 44)
        Me.Pb.Name = "Pb"
        Me.Pb.Size = New System.Drawing.Size(93, 91)
        Me.Pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pb.TabIndex = 19
        Me.Pb.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblTitolo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 38)
        Me.Panel1.TabIndex = 53
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.LightGray
        Me.lblTitolo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Black
        Me.lblTitolo.Location = New System.Drawing.Point(3, 8)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(578, 22)
        Me.lblTitolo.TabIndex = 66
        Me.lblTitolo.Tag = ""
        Me.lblTitolo.Text = " "
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 30000
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 263)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(584, 63)
        Me.Pulsantiera.TabIndex = 0
        '
        'frmMsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txMex)
        Me.Controls.Add(Me.Pb)
        Me.Controls.Add(Me.Pulsantiera)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmMsgBox"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.Pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents Pb As System.Windows.Forms.PictureBox
    Friend WithEvents txMex As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
