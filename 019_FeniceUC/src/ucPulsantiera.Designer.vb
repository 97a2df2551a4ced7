<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPulsantiera
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.components = New System.ComponentModel.Container()
        Me.cmd_1 = New C1.Win.C1Input.C1Button()
        Me.cmd_2 = New C1.Win.C1Input.C1Button()
        Me.cmd_3 = New C1.Win.C1Input.C1Button()
        Me.cmd_4 = New C1.Win.C1Input.C1Button()
        Me.cmd_5 = New C1.Win.C1Input.C1Button()
        Me.cmd_6 = New C1.Win.C1Input.C1Button()
        Me.cmd_7 = New C1.Win.C1Input.C1Button()
        Me.cmd_8 = New C1.Win.C1Input.C1Button()
        Me.cmd_9 = New C1.Win.C1Input.C1Button()
        Me.cmd_10 = New C1.Win.C1Input.C1Button()
        Me.Tooltip1 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip2 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip3 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip4 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip5 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip6 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip10 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip7 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip8 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip9 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        CType(Me.cmd_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmd_10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd_1
        '
        Me.cmd_1.AutoEllipsis = True
        Me.cmd_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_1.Location = New System.Drawing.Point(0, 0)
        Me.cmd_1.Name = "cmd_1"
        Me.cmd_1.Size = New System.Drawing.Size(112, 51)
        Me.cmd_1.TabIndex = 91
        Me.cmd_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_1.UseVisualStyleBackColor = True
        Me.cmd_1.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'cmd_2
        '
        Me.cmd_2.AutoEllipsis = True
        Me.cmd_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_2.Location = New System.Drawing.Point(112, 0)
        Me.cmd_2.Name = "cmd_2"
        Me.cmd_2.Size = New System.Drawing.Size(112, 51)
        Me.cmd_2.TabIndex = 92
        Me.cmd_2.UseVisualStyleBackColor = True
        Me.cmd_2.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'cmd_3
        '
        Me.cmd_3.AutoEllipsis = True
        Me.cmd_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_3.Location = New System.Drawing.Point(224, 0)
        Me.cmd_3.Name = "cmd_3"
        Me.cmd_3.Size = New System.Drawing.Size(112, 51)
        Me.cmd_3.TabIndex = 93
        Me.cmd_3.Tag = ""
        Me.cmd_3.UseVisualStyleBackColor = True
        Me.cmd_3.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'cmd_4
        '
        Me.cmd_4.AutoEllipsis = True
        Me.cmd_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_4.Location = New System.Drawing.Point(336, 0)
        Me.cmd_4.Name = "cmd_4"
        Me.cmd_4.Size = New System.Drawing.Size(112, 51)
        Me.cmd_4.TabIndex = 94
        Me.cmd_4.UseVisualStyleBackColor = True
        Me.cmd_4.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'cmd_5
        '
        Me.cmd_5.AutoEllipsis = True
        Me.cmd_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_5.Location = New System.Drawing.Point(448, 0)
        Me.cmd_5.Name = "cmd_5"
        Me.cmd_5.Size = New System.Drawing.Size(112, 51)
        Me.cmd_5.TabIndex = 95
        Me.cmd_5.UseVisualStyleBackColor = True
        Me.cmd_5.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'cmd_6
        '
        Me.cmd_6.AutoEllipsis = True
        Me.cmd_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_6.Location = New System.Drawing.Point(560, 0)
        Me.cmd_6.Name = "cmd_6"
        Me.cmd_6.Size = New System.Drawing.Size(112, 51)
        Me.cmd_6.TabIndex = 96
        Me.cmd_6.UseVisualStyleBackColor = True
        Me.cmd_6.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'cmd_7
        '
        Me.cmd_7.AutoEllipsis = True
        Me.cmd_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_7.Location = New System.Drawing.Point(672, 0)
        Me.cmd_7.Name = "cmd_7"
        Me.cmd_7.Size = New System.Drawing.Size(112, 51)
        Me.cmd_7.TabIndex = 97
        Me.cmd_7.UseVisualStyleBackColor = True
        Me.cmd_7.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'cmd_8
        '
        Me.cmd_8.AutoEllipsis = True
        Me.cmd_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_8.Location = New System.Drawing.Point(784, 0)
        Me.cmd_8.Name = "cmd_8"
        Me.cmd_8.Size = New System.Drawing.Size(112, 51)
        Me.cmd_8.TabIndex = 98
        Me.cmd_8.UseVisualStyleBackColor = True
        Me.cmd_8.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'cmd_9
        '
        Me.cmd_9.AutoEllipsis = True
        Me.cmd_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_9.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_9.Location = New System.Drawing.Point(896, 0)
        Me.cmd_9.Name = "cmd_9"
        Me.cmd_9.Size = New System.Drawing.Size(112, 51)
        Me.cmd_9.TabIndex = 99
        Me.cmd_9.UseVisualStyleBackColor = True
        Me.cmd_9.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'cmd_10
        '
        Me.cmd_10.AutoEllipsis = True
        Me.cmd_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_10.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_10.Location = New System.Drawing.Point(1008, 0)
        Me.cmd_10.Name = "cmd_10"
        Me.cmd_10.Size = New System.Drawing.Size(112, 51)
        Me.cmd_10.TabIndex = 100
        Me.cmd_10.UseVisualStyleBackColor = True
        Me.cmd_10.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'Tooltip1
        '
        Me.Tooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip2
        '
        Me.Tooltip2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip2.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip3
        '
        Me.Tooltip3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip3.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip4
        '
        Me.Tooltip4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip4.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip5
        '
        Me.Tooltip5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip5.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip6
        '
        Me.Tooltip6.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip6.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip10
        '
        Me.Tooltip10.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip10.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip7
        '
        Me.Tooltip7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip7.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip8
        '
        Me.Tooltip8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip8.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip9
        '
        Me.Tooltip9.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip9.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'ucPulsantiera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.cmd_10)
        Me.Controls.Add(Me.cmd_9)
        Me.Controls.Add(Me.cmd_8)
        Me.Controls.Add(Me.cmd_7)
        Me.Controls.Add(Me.cmd_6)
        Me.Controls.Add(Me.cmd_5)
        Me.Controls.Add(Me.cmd_4)
        Me.Controls.Add(Me.cmd_3)
        Me.Controls.Add(Me.cmd_2)
        Me.Controls.Add(Me.cmd_1)
        Me.Name = "ucPulsantiera"
        Me.Size = New System.Drawing.Size(1128, 54)
        CType(Me.cmd_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmd_10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd_1 As C1.Win.C1Input.C1Button
    Friend WithEvents cmd_2 As C1.Win.C1Input.C1Button
    Friend WithEvents cmd_3 As C1.Win.C1Input.C1Button
    Friend WithEvents cmd_4 As C1.Win.C1Input.C1Button
    Friend WithEvents cmd_5 As C1.Win.C1Input.C1Button
    Friend WithEvents cmd_6 As C1.Win.C1Input.C1Button
    Friend WithEvents cmd_7 As C1.Win.C1Input.C1Button
    Friend WithEvents cmd_8 As C1.Win.C1Input.C1Button
    Friend WithEvents cmd_9 As C1.Win.C1Input.C1Button
    Friend WithEvents cmd_10 As C1.Win.C1Input.C1Button
    Friend WithEvents Tooltip1 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip2 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip3 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip4 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip5 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip6 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip10 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip7 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip8 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip9 As C1.Win.C1SuperTooltip.C1SuperTooltip

End Class
