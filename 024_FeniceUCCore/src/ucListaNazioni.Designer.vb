<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucListaNazioni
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
        cmbNazioni = New C1.Win.Input.C1ComboBox()
        CType(cmbNazioni, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' cmbNazioni
        ' 
        cmbNazioni.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        cmbNazioni.DropDownStyle = C1.Win.Input.DropDownStyle.DropdownList
        cmbNazioni.InitialSelection = C1.Win.Input.InitialSelection.None
        cmbNazioni.Location = New Point(0, 0)
        cmbNazioni.Name = "cmbNazioni"
        cmbNazioni.ReadOnly = True
        cmbNazioni.Size = New Size(325, 23)
        cmbNazioni.TabIndex = 2
        cmbNazioni.Value = ""
        ' 
        ' ucListaNazioni
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(cmbNazioni)
        Name = "ucListaNazioni"
        Size = New Size(325, 23)
        CType(cmbNazioni, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents cmbNazioni As C1.Win.Input.C1ComboBox
End Class
