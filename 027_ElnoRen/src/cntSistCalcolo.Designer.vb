<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cntSistCalcolo
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdAlfCod = New System.Windows.Forms.Button()
        Me.txtVoci = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'cmdAlfCod
        '
        Me.cmdAlfCod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlfCod.Location = New System.Drawing.Point(4, 4)
        Me.cmdAlfCod.Name = "cmdAlfCod"
        Me.cmdAlfCod.Size = New System.Drawing.Size(36, 23)
        Me.cmdAlfCod.TabIndex = 6
        Me.cmdAlfCod.Text = "A/C"
        Me.cmdAlfCod.UseVisualStyleBackColor = True
        '
        'txtVoci
        '
        Me.txtVoci.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtVoci.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtVoci.BackColor = System.Drawing.Color.Lime
        Me.txtVoci.DisplayMember = "cono"
        Me.txtVoci.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoci.FormattingEnabled = True
        Me.txtVoci.Location = New System.Drawing.Point(47, 4)
        Me.txtVoci.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVoci.Name = "txtVoci"
        Me.txtVoci.Size = New System.Drawing.Size(394, 23)
        Me.txtVoci.TabIndex = 5
        '
        'cntSistCalcolo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmdAlfCod)
        Me.Controls.Add(Me.txtVoci)
        Me.Name = "cntSistCalcolo"
        Me.Size = New System.Drawing.Size(448, 32)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdAlfCod As System.Windows.Forms.Button
    Friend WithEvents txtVoci As System.Windows.Forms.ComboBox

End Class
