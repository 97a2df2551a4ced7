<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucListaAssObbGla
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container
        cmbAssObb = New C1.Win.Input.C1ComboBox
        C1SuperTooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip(components)
        CType(cmbAssObb, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' cmbAssObb
        ' 
        cmbAssObb.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        cmbAssObb.DropDownStyle = C1.Win.Input.DropDownStyle.DropDownList
        cmbAssObb.InitialSelection = C1.Win.Input.InitialSelection.SelectAll
        cmbAssObb.Location = New Point(0, 0)
        cmbAssObb.Name = "cmbAssObb"
        cmbAssObb.ReadOnly = True
        cmbAssObb.Size = New Size(325, 23)
        cmbAssObb.TabIndex = 3
        cmbAssObb.Value = ""
        ' 
        ' C1SuperTooltip1
        ' 
        C1SuperTooltip1.Font = New Font("Tahoma", 8F)
        C1SuperTooltip1.RightToLeft = RightToLeft.Inherit
        ' 
        ' ucListaAssObbGla
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(cmbAssObb)
        Name = "ucListaAssObbGla"
        Size = New Size(325, 23)
        CType(cmbAssObb, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents cmbAssObb As C1.Win.Input.C1ComboBox
    Friend WithEvents C1SuperTooltip1 As C1.Win.SuperTooltip.C1SuperTooltip

End Class
