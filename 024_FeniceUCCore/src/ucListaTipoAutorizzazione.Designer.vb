<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucListaTipoAutorizzazione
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
        Me.cmbAutorizzazioni = New C1.Win.Input.C1ComboBox()
        CType(Me.cmbAutorizzazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbAutorizzazioni
        '
        Me.cmbAutorizzazioni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAutorizzazioni.DropDownStyle = C1.Win.Input.DropDownStyle.DropDownList
        Me.cmbAutorizzazioni.InitialSelection = C1.Win.Input.InitialSelection.FirstLetter
        Me.cmbAutorizzazioni.Location = New System.Drawing.Point(0, 0)
        Me.cmbAutorizzazioni.Name = "cmbAutorizzazioni"
        Me.cmbAutorizzazioni.ReadOnly = True
        Me.cmbAutorizzazioni.Size = New System.Drawing.Size(325, 23)
        Me.cmbAutorizzazioni.TabIndex = 4
        Me.cmbAutorizzazioni.Value = ""
        '
        'ucListaTipoAutorizzazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbAutorizzazioni)
        Me.Name = "ucListaTipoAutorizzazione"
        Me.Size = New System.Drawing.Size(325, 23)
        CType(Me.cmbAutorizzazioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbAutorizzazioni As C1.Win.Input.C1ComboBox
End Class
