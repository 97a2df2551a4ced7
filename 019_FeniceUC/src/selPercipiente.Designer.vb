<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class selPercipiente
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
        Me.btnOrdinamento = New System.Windows.Forms.Button()
        Me.cmbPerc = New System.Windows.Forms.ComboBox()
        Me.txtCono = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnOrdinamento
        '
        Me.btnOrdinamento.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnOrdinamento.Location = New System.Drawing.Point(5, 3)
        Me.btnOrdinamento.Name = "btnOrdinamento"
        Me.btnOrdinamento.Size = New System.Drawing.Size(36, 23)
        Me.btnOrdinamento.TabIndex = 4
        Me.btnOrdinamento.Text = "A"
        Me.btnOrdinamento.UseVisualStyleBackColor = True
        '
        'cmbPerc
        '
        Me.cmbPerc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbPerc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbPerc.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbPerc.DisplayMember = "C"
        Me.cmbPerc.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.cmbPerc.FormattingEnabled = True
        Me.cmbPerc.Location = New System.Drawing.Point(44, 3)
        Me.cmbPerc.Name = "cmbPerc"
        Me.cmbPerc.Size = New System.Drawing.Size(459, 22)
        Me.cmbPerc.TabIndex = 3
        Me.cmbPerc.ValueMember = "CodErogante"
        '
        'txtCono
        '
        Me.txtCono.Location = New System.Drawing.Point(509, 4)
        Me.txtCono.Name = "txtCono"
        Me.txtCono.ReadOnly = True
        Me.txtCono.Size = New System.Drawing.Size(366, 20)
        Me.txtCono.TabIndex = 5
        '
        'selPercipiente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtCono)
        Me.Controls.Add(Me.btnOrdinamento)
        Me.Controls.Add(Me.cmbPerc)
        Me.Name = "selPercipiente"
        Me.Size = New System.Drawing.Size(884, 29)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnOrdinamento As System.Windows.Forms.Button
    Friend WithEvents cmbPerc As System.Windows.Forms.ComboBox
    Friend WithEvents txtCono As System.Windows.Forms.TextBox

End Class
