<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucSelPerc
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
        cmdOrdinamento = New Button()
        cmbPerc = New ComboBox()
        SuspendLayout()
        ' 
        ' cmdOrdinamento
        ' 
        cmdOrdinamento.Location = New Point(0, 0)
        cmdOrdinamento.Name = "cmdOrdinamento"
        cmdOrdinamento.Size = New Size(33, 23)
        cmdOrdinamento.TabIndex = 4
        cmdOrdinamento.Text = "A"
        cmdOrdinamento.UseVisualStyleBackColor = True
        ' 
        ' cmbPerc
        ' 
        cmbPerc.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        cmbPerc.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbPerc.AutoCompleteSource = AutoCompleteSource.ListItems
        cmbPerc.BackColor = Color.PaleGreen
        cmbPerc.FormattingEnabled = True
        cmbPerc.Location = New Point(39, 0)
        cmbPerc.Name = "cmbPerc"
        cmbPerc.Size = New Size(326, 23)
        cmbPerc.Sorted = True
        cmbPerc.TabIndex = 3
        ' 
        ' ucSelPerc
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(cmdOrdinamento)
        Controls.Add(cmbPerc)
        Name = "ucSelPerc"
        Size = New Size(368, 26)
        ResumeLayout(False)
    End Sub

    Friend WithEvents cmdOrdinamento As Button
    Friend WithEvents cmbPerc As ComboBox
End Class
