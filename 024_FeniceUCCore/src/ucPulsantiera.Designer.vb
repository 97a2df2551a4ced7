<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPulsantiera
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Può essere modificato mediante Progettazione Windows Form.  
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmd_1 = New C1.Win.Input.C1Button()
        Me.cmd_2 = New C1.Win.Input.C1Button()
        Me.cmd_3 = New C1.Win.Input.C1Button()
        Me.cmd_4 = New C1.Win.Input.C1Button()
        Me.cmd_5 = New C1.Win.Input.C1Button()
        Me.cmd_6 = New C1.Win.Input.C1Button()
        Me.cmd_7 = New C1.Win.Input.C1Button()
        Me.cmd_8 = New C1.Win.Input.C1Button()
        Me.cmd_9 = New C1.Win.Input.C1Button()
        Me.cmd_10 = New C1.Win.Input.C1Button()
        Me.Tooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip2 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip3 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip4 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip5 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip6 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip7 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip8 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip9 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        Me.Tooltip10 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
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
        CType(Me.cmd_1, C1.Framework.XViewLight).Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_1.Enabled = False
        Me.cmd_1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cmd_1.Location = New System.Drawing.Point(0, 0)
        Me.cmd_1.Name = "cmd_1"
        Me.cmd_1.Size = New System.Drawing.Size(LarghTastoSTD, AltezzaTastoSTD)
        Me.cmd_1.TabIndex = 0
        Me.cmd_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_1.Visible = False
        '
        'cmd_2
        '
        CType(Me.cmd_2, C1.Framework.XViewLight).Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_2.Enabled = False
        Me.cmd_2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cmd_2.Location = New System.Drawing.Point(LarghTastoSTD, 0)
        Me.cmd_2.Name = "cmd_2"
        Me.cmd_2.Size = New System.Drawing.Size(LarghTastoSTD, AltezzaTastoSTD)
        Me.cmd_2.TabIndex = 1
        Me.cmd_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_2.Visible = False
        '
        'cmd_3
        '
        CType(Me.cmd_3, C1.Framework.XViewLight).Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_3.Enabled = False
        Me.cmd_3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cmd_3.Location = New System.Drawing.Point(224, 0)
        Me.cmd_3.Name = "cmd_3"
        Me.cmd_3.Size = New System.Drawing.Size(LarghTastoSTD, AltezzaTastoSTD)
        Me.cmd_3.TabIndex = 2
        Me.cmd_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_3.Visible = False
        '
        'cmd_4
        '
        CType(Me.cmd_4, C1.Framework.XViewLight).Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_4.Enabled = False
        Me.cmd_4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cmd_4.Location = New System.Drawing.Point(336, 0)
        Me.cmd_4.Name = "cmd_4"
        Me.cmd_4.Size = New System.Drawing.Size(LarghTastoSTD, AltezzaTastoSTD)
        Me.cmd_4.TabIndex = 3
        Me.cmd_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_4.Visible = False
        '
        'cmd_5
        '
        CType(Me.cmd_5, C1.Framework.XViewLight).Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_5.Enabled = False
        Me.cmd_5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cmd_5.Location = New System.Drawing.Point(448, 0)
        Me.cmd_5.Name = "cmd_5"
        Me.cmd_5.Size = New System.Drawing.Size(LarghTastoSTD, AltezzaTastoSTD)
        Me.cmd_5.TabIndex = 4
        Me.cmd_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_5.Visible = False
        '
        'cmd_6
        '
        CType(Me.cmd_6, C1.Framework.XViewLight).Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_6.Enabled = False
        Me.cmd_6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cmd_6.Location = New System.Drawing.Point(560, 0)
        Me.cmd_6.Name = "cmd_6"
        Me.cmd_6.Size = New System.Drawing.Size(LarghTastoSTD, AltezzaTastoSTD)
        Me.cmd_6.TabIndex = 5
        Me.cmd_6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_6.Visible = False
        '
        'cmd_7
        '
        CType(Me.cmd_7, C1.Framework.XViewLight).Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_7.Enabled = False
        Me.cmd_7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cmd_7.Location = New System.Drawing.Point(672, 0)
        Me.cmd_7.Name = "cmd_7"
        Me.cmd_7.Size = New System.Drawing.Size(LarghTastoSTD, AltezzaTastoSTD)
        Me.cmd_7.TabIndex = 6
        Me.cmd_7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_7.Visible = False
        '
        'cmd_8
        '
        CType(Me.cmd_8, C1.Framework.XViewLight).Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_8.Enabled = False
        Me.cmd_8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cmd_8.Location = New System.Drawing.Point(784, 0)
        Me.cmd_8.Name = "cmd_8"
        Me.cmd_8.Size = New System.Drawing.Size(LarghTastoSTD, AltezzaTastoSTD)
        Me.cmd_8.TabIndex = 7
        Me.cmd_8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_8.Visible = False
        '
        'cmd_9
        '
        CType(Me.cmd_9, C1.Framework.XViewLight).Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_9.Enabled = False
        Me.cmd_9.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cmd_9.Location = New System.Drawing.Point(896, 0)
        Me.cmd_9.Name = "cmd_9"
        Me.cmd_9.Size = New System.Drawing.Size(LarghTastoSTD, AltezzaTastoSTD)
        Me.cmd_9.TabIndex = 8
        Me.cmd_9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_9.Visible = False
        '
        'cmd_10
        '
        CType(Me.cmd_10, C1.Framework.XViewLight).Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd_10.Enabled = False
        Me.cmd_10.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cmd_10.Location = New System.Drawing.Point(1008, 0)
        Me.cmd_10.Name = "cmd_10"
        Me.cmd_10.Size = New System.Drawing.Size(LarghTastoSTD, AltezzaTastoSTD)
        Me.cmd_10.TabIndex = 9
        Me.cmd_10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_10.Visible = False
        '
        'Tooltip1
        '
        Me.Tooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Tooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip2
        '
        Me.Tooltip2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Tooltip2.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip3
        '
        Me.Tooltip3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Tooltip3.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip4
        '
        Me.Tooltip4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Tooltip4.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip5
        '
        Me.Tooltip5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Tooltip5.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip6
        '
        Me.Tooltip6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Tooltip6.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip7
        '
        Me.Tooltip7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Tooltip7.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip8
        '
        Me.Tooltip8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Tooltip8.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip9
        '
        Me.Tooltip9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Tooltip9.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'Tooltip10
        '
        Me.Tooltip10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Tooltip10.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'ucPulsantiera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.Size = New System.Drawing.Size(1119, AltezzaTastoSTD)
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
    Friend WithEvents cmd_1 As C1.Win.Input.C1Button
    Friend WithEvents cmd_2 As C1.Win.Input.C1Button
    Friend WithEvents cmd_3 As C1.Win.Input.C1Button
    Friend WithEvents cmd_4 As C1.Win.Input.C1Button
    Friend WithEvents cmd_5 As C1.Win.Input.C1Button
    Friend WithEvents cmd_6 As C1.Win.Input.C1Button
    Friend WithEvents cmd_7 As C1.Win.Input.C1Button
    Friend WithEvents cmd_8 As C1.Win.Input.C1Button
    Friend WithEvents cmd_9 As C1.Win.Input.C1Button
    Friend WithEvents cmd_10 As C1.Win.Input.C1Button

    Friend WithEvents Tooltip1 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip2 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip3 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip4 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip5 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip6 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip7 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip8 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip9 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents Tooltip10 As C1.Win.SuperTooltip.C1SuperTooltip
End Class
