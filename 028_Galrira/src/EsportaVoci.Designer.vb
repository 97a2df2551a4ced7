<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EsportaVoci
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EsportaVoci))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstVoci = New System.Windows.Forms.CheckedListBox()
        Me.btmEsporta = New System.Windows.Forms.Button()
        Me.btmSelect = New System.Windows.Forms.Button()
        Me.btmChiudi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Label1.Location = New System.Drawing.Point(14, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Voci da Esportare:"
        '
        'lstVoci
        '
        Me.lstVoci.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.lstVoci.FormattingEnabled = True
        Me.lstVoci.Location = New System.Drawing.Point(12, 31)
        Me.lstVoci.Name = "lstVoci"
        Me.lstVoci.Size = New System.Drawing.Size(308, 193)
        Me.lstVoci.TabIndex = 11
        '
        'btmEsporta
        '
        Me.btmEsporta.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btmEsporta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btmEsporta.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.btmEsporta.Location = New System.Drawing.Point(223, 245)
        Me.btmEsporta.Name = "btmEsporta"
        Me.btmEsporta.Size = New System.Drawing.Size(97, 47)
        Me.btmEsporta.TabIndex = 12
        Me.btmEsporta.Text = "Esporta"
        Me.btmEsporta.UseVisualStyleBackColor = False
        '
        'btmSelect
        '
        Me.btmSelect.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btmSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btmSelect.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.btmSelect.Location = New System.Drawing.Point(118, 245)
        Me.btmSelect.Name = "btmSelect"
        Me.btmSelect.Size = New System.Drawing.Size(97, 47)
        Me.btmSelect.TabIndex = 13
        Me.btmSelect.Text = "Seleziona tutto"
        Me.btmSelect.UseVisualStyleBackColor = False
        '
        'btmChiudi
        '
        Me.btmChiudi.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btmChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btmChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btmChiudi.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.btmChiudi.Location = New System.Drawing.Point(12, 245)
        Me.btmChiudi.Name = "btmChiudi"
        Me.btmChiudi.Size = New System.Drawing.Size(97, 47)
        Me.btmChiudi.TabIndex = 14
        Me.btmChiudi.Text = "Chiudi"
        Me.btmChiudi.UseVisualStyleBackColor = False
        '
        'EsportaVoci
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(332, 302)
        Me.Controls.Add(Me.btmChiudi)
        Me.Controls.Add(Me.btmSelect)
        Me.Controls.Add(Me.btmEsporta)
        Me.Controls.Add(Me.lstVoci)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(348, 341)
        Me.MinimumSize = New System.Drawing.Size(348, 341)
        Me.Name = "EsportaVoci"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Esporta Gruppo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstVoci As System.Windows.Forms.CheckedListBox
    Friend WithEvents btmEsporta As System.Windows.Forms.Button
    Friend WithEvents btmSelect As System.Windows.Forms.Button
    Friend WithEvents btmChiudi As System.Windows.Forms.Button
End Class
