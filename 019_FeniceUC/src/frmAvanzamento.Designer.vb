<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAvanzamento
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PBPrima = New System.Windows.Forms.ProgressBar()
        Me.OpStatus = New System.Windows.Forms.Label()
        Me.PBSeco = New System.Windows.Forms.ProgressBar()
        Me.OpStatus1 = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.GifPictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GifPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBPrima
        '
        Me.PBPrima.BackColor = System.Drawing.Color.White
        Me.PBPrima.Location = New System.Drawing.Point(11, 145)
        Me.PBPrima.Name = "PBPrima"
        Me.PBPrima.Size = New System.Drawing.Size(414, 25)
        Me.PBPrima.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBPrima.TabIndex = 0
        '
        'OpStatus
        '
        Me.OpStatus.BackColor = System.Drawing.Color.Transparent
        Me.OpStatus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpStatus.ForeColor = System.Drawing.Color.Black
        Me.OpStatus.Location = New System.Drawing.Point(12, 86)
        Me.OpStatus.Name = "OpStatus"
        Me.OpStatus.Size = New System.Drawing.Size(415, 56)
        Me.OpStatus.TabIndex = 1
        Me.OpStatus.Text = "Righe"
        Me.OpStatus.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PBSeco
        '
        Me.PBSeco.BackColor = System.Drawing.Color.White
        Me.PBSeco.Location = New System.Drawing.Point(11, 229)
        Me.PBSeco.Name = "PBSeco"
        Me.PBSeco.Size = New System.Drawing.Size(415, 25)
        Me.PBSeco.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBSeco.TabIndex = 2
        '
        'OpStatus1
        '
        Me.OpStatus1.BackColor = System.Drawing.Color.Transparent
        Me.OpStatus1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpStatus1.ForeColor = System.Drawing.Color.Black
        Me.OpStatus1.Location = New System.Drawing.Point(11, 173)
        Me.OpStatus1.Name = "OpStatus1"
        Me.OpStatus1.Size = New System.Drawing.Size(415, 56)
        Me.OpStatus1.TabIndex = 3
        Me.OpStatus1.Text = "Colonne"
        Me.OpStatus1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.LogoPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.LogoPictureBox.Location = New System.Drawing.Point(1, 2)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(188, 81)
        Me.LogoPictureBox.TabIndex = 4
        Me.LogoPictureBox.TabStop = False
        '
        'GifPictureBox
        '
        Me.GifPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.GifPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GifPictureBox.Location = New System.Drawing.Point(311, 12)
        Me.GifPictureBox.Name = "GifPictureBox"
        Me.GifPictureBox.Size = New System.Drawing.Size(109, 109)
        Me.GifPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GifPictureBox.TabIndex = 5
        Me.GifPictureBox.TabStop = False
        '
        'frmAvanzamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(432, 260)
        Me.ControlBox = False
        Me.Controls.Add(Me.OpStatus1)
        Me.Controls.Add(Me.PBSeco)
        Me.Controls.Add(Me.OpStatus)
        Me.Controls.Add(Me.PBPrima)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.GifPictureBox)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAvanzamento"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GifPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PBPrima As System.Windows.Forms.ProgressBar
    Friend WithEvents OpStatus As System.Windows.Forms.Label
    Friend WithEvents PBSeco As System.Windows.Forms.ProgressBar
    Friend WithEvents OpStatus1 As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents GifPictureBox As System.Windows.Forms.PictureBox
End Class
