<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAvanzamento
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.GifPictureBox = New System.Windows.Forms.PictureBox
        Me.OpStatus = New System.Windows.Forms.Label
        Me.PBPrima = New System.Windows.Forms.ProgressBar
        Me.OpStatus1 = New System.Windows.Forms.Label
        Me.PBSeco = New System.Windows.Forms.ProgressBar
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GifPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.LogoPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.LogoPictureBox.Location = New System.Drawing.Point(1, 2)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(188, 81)
        Me.LogoPictureBox.TabIndex = 0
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
        Me.GifPictureBox.TabIndex = 1
        Me.GifPictureBox.TabStop = False
        '
        'OpStatus
        '
        Me.OpStatus.BackColor = System.Drawing.Color.Transparent
        Me.OpStatus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.OpStatus.Location = New System.Drawing.Point(11, 172)
        Me.OpStatus.Name = "OpStatus"
        Me.OpStatus.Size = New System.Drawing.Size(415, 27)
        Me.OpStatus.TabIndex = 1
        Me.OpStatus.Text = "Righe"
        Me.OpStatus.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PBPrima
        '
        Me.PBPrima.Location = New System.Drawing.Point(11, 202)
        Me.PBPrima.Name = "PBPrima"
        Me.PBPrima.Size = New System.Drawing.Size(414, 25)
        Me.PBPrima.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBPrima.TabIndex = 0
        '
        'OpStatus1
        '
        Me.OpStatus1.BackColor = System.Drawing.Color.Transparent
        Me.OpStatus1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.OpStatus1.Location = New System.Drawing.Point(11, 230)
        Me.OpStatus1.Name = "OpStatus1"
        Me.OpStatus1.Size = New System.Drawing.Size(415, 27)
        Me.OpStatus1.TabIndex = 3
        Me.OpStatus1.Text = "Colonne"
        Me.OpStatus1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PBSeco
        '
        Me.PBSeco.Location = New System.Drawing.Point(11, 257)
        Me.PBSeco.Name = "PBSeco"
        Me.PBSeco.Size = New System.Drawing.Size(414, 25)
        Me.PBSeco.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBSeco.TabIndex = 2
        '
        'frmAvanzamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(431, 288)
        Me.ControlBox = False
        Me.Controls.Add(Me.PBSeco)
        Me.Controls.Add(Me.OpStatus1)
        Me.Controls.Add(Me.PBPrima)
        Me.Controls.Add(Me.OpStatus)
        Me.Controls.Add(Me.GifPictureBox)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAvanzamento"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GifPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
	Friend WithEvents GifPictureBox As System.Windows.Forms.PictureBox
	Friend WithEvents OpStatus As System.Windows.Forms.Label
	Friend WithEvents PBPrima As System.Windows.Forms.ProgressBar
	Friend WithEvents OpStatus1 As System.Windows.Forms.Label
	Friend WithEvents PBSeco As System.Windows.Forms.ProgressBar
#End Region 
End Class
