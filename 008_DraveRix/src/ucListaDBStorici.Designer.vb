Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucListaDBStorici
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

    'Richiesto da Progettazione UserControl
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione UserControl
    'Può essere modificata in Progettazione UserControl.
    'Non modificarla mediante l'editor del codice.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.cmbDB = New System.Windows.Forms.ComboBox()
    Me.SuspendLayout()
    '
    'cmbDB
    '
    Me.cmbDB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.cmbDB.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Me.cmbDB.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.cmbDB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbDB.Font = New System.Drawing.Font("Arial", 9.75!)
    Me.cmbDB.FormattingEnabled = True
    Me.cmbDB.Location = New System.Drawing.Point(3, 3)
    Me.cmbDB.Name = "cmbDB"
    Me.cmbDB.Size = New System.Drawing.Size(326, 24)
    Me.cmbDB.TabIndex = 1
    '
    'ucListaDBStorici
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.cmbDB)
    Me.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.Name = "ucListaDBStorici"
    Me.Size = New System.Drawing.Size(336, 32)
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents cmbDB As System.Windows.Forms.ComboBox

End Class
