<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cntAvanzamento
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesta da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata mediante Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PBErog = New System.Windows.Forms.ProgressBar
        Me.PBPerc = New System.Windows.Forms.ProgressBar
        Me.OPErog = New System.Windows.Forms.Panel
        Me.lblErog = New System.Windows.Forms.Label
        Me.OPPerc = New System.Windows.Forms.Panel
        Me.lblPerc = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.OPErog.SuspendLayout()
        Me.OPPerc.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBErog
        '
        Me.PBErog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PBErog.Location = New System.Drawing.Point(3, 31)
        Me.PBErog.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PBErog.Name = "PBErog"
        Me.PBErog.Size = New System.Drawing.Size(431, 28)
        Me.PBErog.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBErog.TabIndex = 1
        '
        'PBPerc
        '
        Me.PBPerc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PBPerc.Location = New System.Drawing.Point(3, 94)
        Me.PBPerc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PBPerc.Name = "PBPerc"
        Me.PBPerc.Size = New System.Drawing.Size(431, 28)
        Me.PBPerc.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBPerc.TabIndex = 2
        '
        'OPErog
        '
        Me.OPErog.BackColor = System.Drawing.Color.RoyalBlue
        Me.OPErog.Controls.Add(Me.lblErog)
        Me.OPErog.Location = New System.Drawing.Point(3, 4)
        Me.OPErog.Name = "OPErog"
        Me.OPErog.Size = New System.Drawing.Size(431, 26)
        Me.OPErog.TabIndex = 3
        '
        'lblErog
        '
        Me.lblErog.AutoSize = True
        Me.lblErog.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErog.ForeColor = System.Drawing.Color.White
        Me.lblErog.Location = New System.Drawing.Point(3, 7)
        Me.lblErog.Name = "lblErog"
        Me.lblErog.Size = New System.Drawing.Size(51, 16)
        Me.lblErog.TabIndex = 0
        Me.lblErog.Text = "Label1"
        '
        'OPPerc
        '
        Me.OPPerc.BackColor = System.Drawing.Color.RoyalBlue
        Me.OPPerc.Controls.Add(Me.lblPerc)
        Me.OPPerc.Location = New System.Drawing.Point(3, 66)
        Me.OPPerc.Name = "OPPerc"
        Me.OPPerc.Size = New System.Drawing.Size(431, 26)
        Me.OPPerc.TabIndex = 4
        '
        'lblPerc
        '
        Me.lblPerc.AutoSize = True
        Me.lblPerc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerc.ForeColor = System.Drawing.Color.White
        Me.lblPerc.Location = New System.Drawing.Point(3, 7)
        Me.lblPerc.Name = "lblPerc"
        Me.lblPerc.Size = New System.Drawing.Size(51, 16)
        Me.lblPerc.TabIndex = 0
        Me.lblPerc.Text = "Label1"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.Nuova_Ape_dx
        Me.PictureBox3.Location = New System.Drawing.Point(525, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(31, 27)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Nuova_Ape_sx
        Me.PictureBox2.Location = New System.Drawing.Point(440, 85)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(45, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = My.Resources.Resources.zahnrad_05
        Me.PictureBox1.Location = New System.Drawing.Point(439, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(117, 117)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cntAvanzamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.OPPerc)
        Me.Controls.Add(Me.OPErog)
        Me.Controls.Add(Me.PBPerc)
        Me.Controls.Add(Me.PBErog)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "cntAvanzamento"
        Me.Size = New System.Drawing.Size(561, 125)
        Me.OPErog.ResumeLayout(False)
        Me.OPErog.PerformLayout()
        Me.OPPerc.ResumeLayout(False)
        Me.OPPerc.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PBErog As System.Windows.Forms.ProgressBar
    Friend WithEvents PBPerc As System.Windows.Forms.ProgressBar
    Friend WithEvents OPErog As System.Windows.Forms.Panel
    Friend WithEvents lblErog As System.Windows.Forms.Label
    Friend WithEvents OPPerc As System.Windows.Forms.Panel
    Friend WithEvents lblPerc As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

End Class
