<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalvaVociImportate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalvaVociImportate))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnNotutte = New System.Windows.Forms.Button()
        Me.btnSiTutte = New System.Windows.Forms.Button()
        Me.btnSi = New System.Windows.Forms.Button()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ts"
        '
        'btnNotutte
        '
        Me.btnNotutte.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnNotutte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotutte.Image = Global.Galrira.My.Resources.Resources.noTutti
        Me.btnNotutte.Location = New System.Drawing.Point(127, 42)
        Me.btnNotutte.Name = "btnNotutte"
        Me.btnNotutte.Size = New System.Drawing.Size(109, 34)
        Me.btnNotutte.TabIndex = 4
        Me.btnNotutte.Text = "No tutte"
        Me.btnNotutte.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnNotutte.UseVisualStyleBackColor = False
        '
        'btnSiTutte
        '
        Me.btnSiTutte.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnSiTutte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSiTutte.Image = Global.Galrira.My.Resources.Resources.siTutti
        Me.btnSiTutte.Location = New System.Drawing.Point(400, 42)
        Me.btnSiTutte.Name = "btnSiTutte"
        Me.btnSiTutte.Size = New System.Drawing.Size(109, 34)
        Me.btnSiTutte.TabIndex = 3
        Me.btnSiTutte.Text = "Si tutte"
        Me.btnSiTutte.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSiTutte.UseVisualStyleBackColor = False
        '
        'btnSi
        '
        Me.btnSi.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnSi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSi.Image = Global.Galrira.My.Resources.Resources.si
        Me.btnSi.Location = New System.Drawing.Point(285, 42)
        Me.btnSi.Name = "btnSi"
        Me.btnSi.Size = New System.Drawing.Size(109, 34)
        Me.btnSi.TabIndex = 2
        Me.btnSi.Text = "Si"
        Me.btnSi.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSi.UseVisualStyleBackColor = False
        '
        'btnNo
        '
        Me.btnNo.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNo.Image = Global.Galrira.My.Resources.Resources.no1
        Me.btnNo.Location = New System.Drawing.Point(12, 42)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(109, 34)
        Me.btnNo.TabIndex = 1
        Me.btnNo.Text = "No"
        Me.btnNo.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnNo.UseVisualStyleBackColor = False
        '
        'SalvaVociImportate
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(524, 91)
        Me.Controls.Add(Me.btnNotutte)
        Me.Controls.Add(Me.btnSiTutte)
        Me.Controls.Add(Me.btnSi)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(540, 130)
        Me.MinimumSize = New System.Drawing.Size(540, 130)
        Me.Name = "SalvaVociImportate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Salva Voci"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents btnNo As Button
    Friend WithEvents btnSi As Button
    Friend WithEvents btnSiTutte As Button
    Friend WithEvents btnNotutte As Button
End Class
