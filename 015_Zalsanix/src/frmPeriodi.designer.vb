<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPeriodi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GBPeriodo = New System.Windows.Forms.GroupBox()
        Me.PAnno = New System.Windows.Forms.ComboBox()
        Me.PMese = New System.Windows.Forms.ComboBox()
        Me.lblDal = New System.Windows.Forms.Label()
        Me.lblAl = New System.Windows.Forms.Label()
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.GBSemestre = New System.Windows.Forms.GroupBox()
        Me.SAnno = New System.Windows.Forms.ComboBox()
        Me.SMese = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GBPeriodo.SuspendLayout()
        Me.GBSemestre.SuspendLayout()
        Me.SuspendLayout()
        '
        'GBPeriodo
        '
        Me.GBPeriodo.Controls.Add(Me.CheckBox1)
        Me.GBPeriodo.Controls.Add(Me.PAnno)
        Me.GBPeriodo.Controls.Add(Me.PMese)
        Me.GBPeriodo.Controls.Add(Me.lblDal)
        Me.GBPeriodo.Controls.Add(Me.lblAl)
        Me.GBPeriodo.Location = New System.Drawing.Point(12, 12)
        Me.GBPeriodo.Name = "GBPeriodo"
        Me.GBPeriodo.Size = New System.Drawing.Size(257, 89)
        Me.GBPeriodo.TabIndex = 66
        Me.GBPeriodo.TabStop = False
        Me.GBPeriodo.Text = "Periodo di riferimento"
        '
        'PAnno
        '
        Me.PAnno.FormattingEnabled = True
        Me.PAnno.Location = New System.Drawing.Point(171, 57)
        Me.PAnno.Name = "PAnno"
        Me.PAnno.Size = New System.Drawing.Size(80, 26)
        Me.PAnno.TabIndex = 62
        '
        'PMese
        '
        Me.PMese.FormattingEnabled = True
        Me.PMese.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.PMese.Location = New System.Drawing.Point(57, 57)
        Me.PMese.Name = "PMese"
        Me.PMese.Size = New System.Drawing.Size(50, 26)
        Me.PMese.TabIndex = 61
        '
        'lblDal
        '
        Me.lblDal.AutoSize = True
        Me.lblDal.Location = New System.Drawing.Point(8, 60)
        Me.lblDal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDal.Name = "lblDal"
        Me.lblDal.Size = New System.Drawing.Size(42, 18)
        Me.lblDal.TabIndex = 58
        Me.lblDal.Text = "Mese"
        '
        'lblAl
        '
        Me.lblAl.AutoSize = True
        Me.lblAl.Location = New System.Drawing.Point(123, 60)
        Me.lblAl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAl.Name = "lblAl"
        Me.lblAl.Size = New System.Drawing.Size(41, 18)
        Me.lblAl.TabIndex = 60
        Me.lblAl.Text = "Anno"
        '
        'Pulsantiera
        '
        Me.Pulsantiera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(3, 182)
        Me.Pulsantiera.Margin = New System.Windows.Forms.Padding(4)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(276, 52)
        Me.Pulsantiera.TabIndex = 67
        '
        'GBSemestre
        '
        Me.GBSemestre.Controls.Add(Me.SAnno)
        Me.GBSemestre.Controls.Add(Me.SMese)
        Me.GBSemestre.Controls.Add(Me.Label1)
        Me.GBSemestre.Controls.Add(Me.Label2)
        Me.GBSemestre.Location = New System.Drawing.Point(12, 107)
        Me.GBSemestre.Name = "GBSemestre"
        Me.GBSemestre.Size = New System.Drawing.Size(257, 66)
        Me.GBSemestre.TabIndex = 68
        Me.GBSemestre.TabStop = False
        Me.GBSemestre.Text = "Semestre di riferimento"
        '
        'SAnno
        '
        Me.SAnno.FormattingEnabled = True
        Me.SAnno.Location = New System.Drawing.Point(171, 25)
        Me.SAnno.Name = "SAnno"
        Me.SAnno.Size = New System.Drawing.Size(80, 26)
        Me.SAnno.TabIndex = 62
        '
        'SMese
        '
        Me.SMese.FormattingEnabled = True
        Me.SMese.Items.AddRange(New Object() {"1", "2"})
        Me.SMese.Location = New System.Drawing.Point(57, 25)
        Me.SMese.Name = "SMese"
        Me.SMese.Size = New System.Drawing.Size(50, 26)
        Me.SMese.TabIndex = 61
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 18)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Sem."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(123, 28)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 18)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Anno"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(11, 25)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(178, 22)
        Me.CheckBox1.TabIndex = 63
        Me.CheckBox1.Text = "Tutti i periodi disponibili"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'frmPeriodi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(281, 235)
        Me.ControlBox = False
        Me.Controls.Add(Me.GBSemestre)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.GBPeriodo)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmPeriodi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SCELTA PERIODI"
        Me.GBPeriodo.ResumeLayout(False)
        Me.GBPeriodo.PerformLayout()
        Me.GBSemestre.ResumeLayout(False)
        Me.GBSemestre.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GBPeriodo As System.Windows.Forms.GroupBox
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents PAnno As System.Windows.Forms.ComboBox
    Friend WithEvents PMese As System.Windows.Forms.ComboBox
    Friend WithEvents lblDal As System.Windows.Forms.Label
    Friend WithEvents lblAl As System.Windows.Forms.Label
    Friend WithEvents GBSemestre As System.Windows.Forms.GroupBox
    Friend WithEvents SAnno As System.Windows.Forms.ComboBox
    Friend WithEvents SMese As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
