<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucListaQualificheProfessionali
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
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.C1SuperTooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        Me.cmbQualifiche = New C1.Win.Input.C1ComboBox
        CType(Me.cmbQualifiche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1SuperTooltip1
        '
        Me.C1SuperTooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.C1SuperTooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'cmbQualifiche
        '
        Me.cmbQualifiche.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbQualifiche.DropDownStyle = C1.Win.Input.DropDownStyle.DropDownList
        Me.cmbQualifiche.InitialSelection = C1.Win.Input.InitialSelection.SelectAll
        Me.cmbQualifiche.Location = New System.Drawing.Point(0, 0)
        Me.cmbQualifiche.Name = "cmbQualifiche"
        Me.cmbQualifiche.ReadOnly = True
        Me.cmbQualifiche.Size = New System.Drawing.Size(325, 23)
        Me.cmbQualifiche.TabIndex = 0
        Me.cmbQualifiche.Value = ""
        '
        'ucListaQualificheProfessionali
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbQualifiche)
        Me.Name = "ucListaQualificheProfessionali"
        Me.Size = New System.Drawing.Size(325, 23)
        CType(Me.cmbQualifiche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents C1SuperTooltip1 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents cmbQualifiche As C1.Win.Input.C1ComboBox

End Class
