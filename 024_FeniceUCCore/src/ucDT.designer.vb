<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDT
    Inherits FeniceUCCore.ucTextBox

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucDT))
        Me.C1DT = MyBase.C1TX ' the text box of ucTextBox, which this control extends
        Me.C1SuperTooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        CType(Me.C1DT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1DT
        '
        Me.C1DT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1DT.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.C1DT.Location = New System.Drawing.Point(0, 0)
        Me.C1DT.MaxLength = 10
        Me.C1DT.Name = "C1DT"
        Me.C1DT.PreValidation.ErrorMessage = "DATO NON VALIDO!"
        Me.C1DT.PreValidation.Inherit = CType((((C1.Win.Input.PreValidationInheritProperties.InheritFromRule Or C1.Win.Input.PreValidationInheritProperties.InheritToolTipText) _
                    Or C1.Win.Input.PreValidationInheritProperties.InheritOtherValidationProperties) _
                    Or C1.Win.Input.PreValidationInheritProperties.InheritCustomValidationProperties), C1.Win.Input.PreValidationInheritProperties)
        Me.C1DT.Size = New System.Drawing.Size(112, 23)
        Me.C1DT.Styles.Default.BackColor = System.Drawing.Color.White
        Me.C1DT.Styles.Focused.BackColor = System.Drawing.Color.LightCyan
        Me.C1DT.TabIndex = 15
        Me.C1SuperTooltip1.SetToolTip(Me.C1DT, resources.GetString("C1DT.ToolTip"))
        Me.C1DT.Value = ""
        '
        'C1SuperTooltip1
        '
        Me.C1SuperTooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.C1SuperTooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'ucDT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "ucDT"
        Me.Size = New System.Drawing.Size(112, 23)
        CType(Me.C1DT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents C1DT As C1.Win.Input.C1TextBox
    Friend WithEvents C1SuperTooltip1 As C1.Win.SuperTooltip.C1SuperTooltip

End Class
