<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportaVoci
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportaVoci))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btmAnnulla = New System.Windows.Forms.Button()
        Me.btmSelAll = New System.Windows.Forms.Button()
        Me.btmImporta = New System.Windows.Forms.Button()
        Me.lstVoci = New System.Windows.Forms.CheckedListBox()
        Me.SuspendLayout
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Voci da importare "
        '
        'btmAnnulla
        '
        Me.btmAnnulla.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btmAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btmAnnulla.Location = New System.Drawing.Point(12, 243)
        Me.btmAnnulla.Name = "btmAnnulla"
        Me.btmAnnulla.Size = New System.Drawing.Size(100, 47)
        Me.btmAnnulla.TabIndex = 2
        Me.btmAnnulla.Text = "Chiudi"
        Me.btmAnnulla.UseVisualStyleBackColor = false
        '
        'btmSelAll
        '
        Me.btmSelAll.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btmSelAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btmSelAll.Location = New System.Drawing.Point(118, 243)
        Me.btmSelAll.Name = "btmSelAll"
        Me.btmSelAll.Size = New System.Drawing.Size(100, 47)
        Me.btmSelAll.TabIndex = 3
        Me.btmSelAll.Text = "Seleziona tutto"
        Me.btmSelAll.UseVisualStyleBackColor = false
        '
        'btmImporta
        '
        Me.btmImporta.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btmImporta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btmImporta.Location = New System.Drawing.Point(224, 243)
        Me.btmImporta.Name = "btmImporta"
        Me.btmImporta.Size = New System.Drawing.Size(100, 47)
        Me.btmImporta.TabIndex = 4
        Me.btmImporta.Text = "Importa"
        Me.btmImporta.UseVisualStyleBackColor = false
        '
        'lstVoci
        '
        Me.lstVoci.FormattingEnabled = true
        Me.lstVoci.Location = New System.Drawing.Point(12, 29)
        Me.lstVoci.Name = "lstVoci"
        Me.lstVoci.Size = New System.Drawing.Size(312, 193)
        Me.lstVoci.TabIndex = 5
        '
        'ImportaVoci
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(332, 302)
        Me.Controls.Add(Me.lstVoci)
        Me.Controls.Add(Me.btmImporta)
        Me.Controls.Add(Me.btmSelAll)
        Me.Controls.Add(Me.btmAnnulla)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(348, 341)
        Me.MinimumSize = New System.Drawing.Size(348, 341)
        Me.Name = "ImportaVoci"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ImportaVoci"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btmAnnulla As System.Windows.Forms.Button
    Friend WithEvents btmSelAll As System.Windows.Forms.Button
    Friend WithEvents btmImporta As System.Windows.Forms.Button
    Friend WithEvents lstVoci As System.Windows.Forms.CheckedListBox
End Class
