<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucListaComuni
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
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.cmbComuni = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'cmbComuni
        '
        Me.cmbComuni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmbComuni.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbComuni.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbComuni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbComuni.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.cmbComuni.FormattingEnabled = True
        Me.cmbComuni.Location = New System.Drawing.Point(0, 0)
        Me.cmbComuni.Name = "cmbComuni"
        Me.cmbComuni.Size = New System.Drawing.Size(325, 23)
        Me.cmbComuni.TabIndex = 0
        '
        'ucListaComuni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbComuni)
        Me.Name = "ucListaComuni"
        Me.Size = New System.Drawing.Size(326, 23)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbComuni As ComboBox
End Class
