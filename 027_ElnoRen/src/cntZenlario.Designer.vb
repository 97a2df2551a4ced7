<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cntZenlario
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnFattInCloud = New System.Windows.Forms.Button()
        Me.btnRilevPres = New System.Windows.Forms.Button()
        Me.btnDatto = New System.Windows.Forms.Button()
        Me.btn00Toner = New System.Windows.Forms.Button()
        Me.btnGalrira = New System.Windows.Forms.Button()
        Me.btnWebRoot = New System.Windows.Forms.Button()
        Me.btneDotto = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnFattInCloud
        '
        Me.btnFattInCloud.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnFattInCloud.BackColor = System.Drawing.Color.White
        Me.btnFattInCloud.Image = My.Resources.Resources.money
        Me.btnFattInCloud.Location = New System.Drawing.Point(65, -1)
        Me.btnFattInCloud.Name = "btnFattInCloud"
        Me.btnFattInCloud.Size = New System.Drawing.Size(59, 24)
        Me.btnFattInCloud.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnFattInCloud, "Riepilogo attività di studio")
        Me.btnFattInCloud.UseVisualStyleBackColor = False
        Me.btnFattInCloud.Visible = False
        '
        'btnRilevPres
        '
        Me.btnRilevPres.BackColor = System.Drawing.Color.White
        Me.btnRilevPres.Image = My.Resources.Resources.logo_zenlaRio_small
        Me.btnRilevPres.Location = New System.Drawing.Point(390, -1)
        Me.btnRilevPres.Name = "btnRilevPres"
        Me.btnRilevPres.Size = New System.Drawing.Size(59, 24)
        Me.btnRilevPres.TabIndex = 6
        Me.btnRilevPres.UseVisualStyleBackColor = False
        Me.btnRilevPres.Visible = False
        '
        'btnDatto
        '
        Me.btnDatto.BackColor = System.Drawing.Color.White
        Me.btnDatto.Image = My.Resources.Resources.logo_zenlaRio_small
        Me.btnDatto.Location = New System.Drawing.Point(325, -1)
        Me.btnDatto.Name = "btnDatto"
        Me.btnDatto.Size = New System.Drawing.Size(59, 24)
        Me.btnDatto.TabIndex = 5
        Me.btnDatto.UseVisualStyleBackColor = False
        Me.btnDatto.Visible = False
        '
        'btn00Toner
        '
        Me.btn00Toner.BackColor = System.Drawing.Color.White
        Me.btn00Toner.Image = My.Resources.Resources.logo_zenlaRio_small
        Me.btn00Toner.Location = New System.Drawing.Point(260, -1)
        Me.btn00Toner.Name = "btn00Toner"
        Me.btn00Toner.Size = New System.Drawing.Size(59, 24)
        Me.btn00Toner.TabIndex = 4
        Me.btn00Toner.UseVisualStyleBackColor = False
        Me.btn00Toner.Visible = False
        '
        'btnGalrira
        '
        Me.btnGalrira.BackColor = System.Drawing.Color.White
        Me.btnGalrira.Image = My.Resources.Resources.test12_micro
        Me.btnGalrira.Location = New System.Drawing.Point(195, -1)
        Me.btnGalrira.Name = "btnGalrira"
        Me.btnGalrira.Size = New System.Drawing.Size(59, 24)
        Me.btnGalrira.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btnGalrira, "Gestione del sistema di calcolo Galrira")
        Me.btnGalrira.UseVisualStyleBackColor = False
        Me.btnGalrira.Visible = False
        '
        'btnWebRoot
        '
        Me.btnWebRoot.BackColor = System.Drawing.Color.White
        Me.btnWebRoot.Image = My.Resources.Resources.logo_zenlaRio_small
        Me.btnWebRoot.Location = New System.Drawing.Point(130, -1)
        Me.btnWebRoot.Name = "btnWebRoot"
        Me.btnWebRoot.Size = New System.Drawing.Size(59, 24)
        Me.btnWebRoot.TabIndex = 2
        Me.btnWebRoot.UseVisualStyleBackColor = False
        Me.btnWebRoot.Visible = False
        '
        'btneDotto
        '
        Me.btneDotto.BackColor = System.Drawing.Color.White
        Me.btneDotto.Image = My.Resources.Resources.logo_zenlaRio_small
        Me.btneDotto.Location = New System.Drawing.Point(0, -1)
        Me.btneDotto.Name = "btneDotto"
        Me.btneDotto.Size = New System.Drawing.Size(59, 24)
        Me.btneDotto.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btneDotto, "Servizio editoriale zenlaRio")
        Me.btneDotto.UseVisualStyleBackColor = False
        Me.btneDotto.Visible = False
        '
        'cntZenlario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.Controls.Add(Me.btnFattInCloud)
        Me.Controls.Add(Me.btnRilevPres)
        Me.Controls.Add(Me.btnDatto)
        Me.Controls.Add(Me.btn00Toner)
        Me.Controls.Add(Me.btnGalrira)
        Me.Controls.Add(Me.btnWebRoot)
        Me.Controls.Add(Me.btneDotto)
        Me.Name = "cntZenlario"
        Me.Size = New System.Drawing.Size(453, 23)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btneDotto As System.Windows.Forms.Button
    Friend WithEvents btnWebRoot As System.Windows.Forms.Button
    Friend WithEvents btnGalrira As System.Windows.Forms.Button
    Friend WithEvents btn00Toner As System.Windows.Forms.Button
    Friend WithEvents btnDatto As System.Windows.Forms.Button
    Friend WithEvents btnRilevPres As System.Windows.Forms.Button
    Friend WithEvents btnFattInCloud As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
