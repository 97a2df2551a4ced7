<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucListaLivelliIstruzione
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
        cmbLivelliIstruzione = New C1.Win.Input.C1ComboBox()
        CType(cmbLivelliIstruzione, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' cmbLivelliIstruzione
        ' 
        cmbLivelliIstruzione.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        cmbLivelliIstruzione.DropDownStyle = C1.Win.Input.DropDownStyle.DropdownList
        cmbLivelliIstruzione.InitialSelection = C1.Win.Input.InitialSelection.None
        cmbLivelliIstruzione.Location = New Point(0, 0)
        cmbLivelliIstruzione.Name = "cmbLivelliIstruzione"
        cmbLivelliIstruzione.ReadOnly = True
        cmbLivelliIstruzione.Size = New Size(325, 23)
        cmbLivelliIstruzione.TabIndex = 3
        cmbLivelliIstruzione.Value = ""
        ' 
        ' ucListaLivelliIstruzione
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(cmbLivelliIstruzione)
        Name = "ucListaLivelliIstruzione"
        Size = New Size(325, 23)
        CType(cmbLivelliIstruzione, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents cmbLivelliIstruzione As C1.Win.Input.C1ComboBox
End Class
