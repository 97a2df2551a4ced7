<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucListaCausaCong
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
        cmbCausa = New C1.Win.Input.C1ComboBox
        CType(cmbCausa, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' cmbCausa
        ' 
        cmbCausa.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        cmbCausa.DropDownStyle = C1.Win.Input.DropDownStyle.DropDownList
        cmbCausa.InitialSelection = C1.Win.Input.InitialSelection.SelectAll
        cmbCausa.Location = New Point(0, 0)
        cmbCausa.Name = "cmbCausa"
        cmbCausa.ReadOnly = True
        cmbCausa.Size = New Size(325, 23)
        cmbCausa.TabIndex = 3
        cmbCausa.Value = ""
        ' 
        ' ucListaCausaCong
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(cmbCausa)
        Name = "ucListaCausaCong"
        Size = New Size(325, 23)
        CType(cmbCausa, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents cmbCausa As C1.Win.Input.C1ComboBox

End Class
