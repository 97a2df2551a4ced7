<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucSelErog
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
    'Non modificarla mai nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        cmbErog = New ComboBox()
        cmdOrdinamento = New Button()
        txtPeriodoAM = New TextBox()
        SuspendLayout()
        ' 
        ' cmbErog
        ' 
        cmbErog.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbErog.AutoCompleteSource = AutoCompleteSource.ListItems
        cmbErog.BackColor = Color.PaleGreen
        cmbErog.FormattingEnabled = True
        cmbErog.Location = New Point(39, 0)
        cmbErog.Name = "cmbErog"
        cmbErog.Size = New Size(326, 23)
        cmbErog.Sorted = True
        cmbErog.TabIndex = 1
        ' 
        ' cmdOrdinamento
        ' 
        cmdOrdinamento.Location = New Point(0, 0)
        cmdOrdinamento.Name = "cmdOrdinamento"
        cmdOrdinamento.Size = New Size(33, 23)
        cmdOrdinamento.TabIndex = 2
        cmdOrdinamento.Text = "A"
        cmdOrdinamento.UseVisualStyleBackColor = True
        ' 
        ' txtPeriodoAM
        ' 
        txtPeriodoAM.BackColor = Color.PaleGreen
        txtPeriodoAM.BorderStyle = BorderStyle.FixedSingle
        txtPeriodoAM.Location = New Point(371, 0)
        txtPeriodoAM.Multiline = True
        txtPeriodoAM.Name = "txtPeriodoAM"
        txtPeriodoAM.ReadOnly = True
        txtPeriodoAM.Size = New Size(72, 23)
        txtPeriodoAM.TabIndex = 0
        ' 
        ' ucSelErog
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(txtPeriodoAM)
        Controls.Add(cmdOrdinamento)
        Controls.Add(cmbErog)
        Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Name = "ucSelErog"
        Size = New Size(449, 26)
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents cmbErog As ComboBox
    Friend WithEvents cmdOrdinamento As Button
    Friend WithEvents txtPeriodoAM As TextBox
End Class
