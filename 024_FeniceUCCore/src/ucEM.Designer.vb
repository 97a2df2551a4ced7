<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucEM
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
        components = New ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucEM))
        C1EM = MyBase.C1TX ' the text box of ucTextBox, which this control extends
        C1SuperTooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip(components)
        CType(C1EM, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' C1EM
        ' 
        C1EM.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        C1EM.CharacterCasing = CharacterCasing.Lower
        C1EM.Font = New Font("Arial", 9F)
        C1EM.Location = New Point(0, 0)
        C1EM.MaxLength = 50
        C1EM.Name = "C1EM"
        C1EM.Size = New Size(112, 23)
        C1EM.Styles.Default.BackColor = Color.White
        C1EM.Styles.Focused.BackColor = Color.LightCyan
        C1EM.TabIndex = 15
        C1SuperTooltip1.SetToolTip(C1EM, resources.GetString("C1EM.ToolTip"))
        C1EM.Value = ""
        ' 
        ' C1SuperTooltip1
        ' 
        C1SuperTooltip1.Font = New Font("Tahoma", 8F)
        C1SuperTooltip1.RightToLeft = RightToLeft.Inherit
        ' 
        ' ucEM
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Name = "ucEM"
        Size = New Size(112, 23)
        CType(C1EM, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents C1EM As C1.Win.Input.C1TextBox
    Friend WithEvents C1SuperTooltip1 As C1.Win.SuperTooltip.C1SuperTooltip
End Class
