<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NuovaVoce
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NuovaVoce))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbNumeroVoce = New System.Windows.Forms.ComboBox()
        Me.btmAnnulla = New System.Windows.Forms.Button()
        Me.btmOk = New System.Windows.Forms.Button()
        Me.txtDescrizione = New C1.Win.C1Input.C1TextBox()
        CType(Me.txtDescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(327, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Compila i seguenti campi per creare una nuova voce"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Descrizione:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 18)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Numero Voce:"
        '
        'cmbNumeroVoce
        '
        Me.cmbNumeroVoce.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbNumeroVoce.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbNumeroVoce.FormattingEnabled = True
        Me.cmbNumeroVoce.Location = New System.Drawing.Point(137, 88)
        Me.cmbNumeroVoce.Name = "cmbNumeroVoce"
        Me.cmbNumeroVoce.Size = New System.Drawing.Size(112, 26)
        Me.cmbNumeroVoce.TabIndex = 4
        '
        'btmAnnulla
        '
        Me.btmAnnulla.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btmAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btmAnnulla.Location = New System.Drawing.Point(14, 124)
        Me.btmAnnulla.Name = "btmAnnulla"
        Me.btmAnnulla.Size = New System.Drawing.Size(177, 45)
        Me.btmAnnulla.TabIndex = 5
        Me.btmAnnulla.Text = "Annulla"
        Me.btmAnnulla.UseVisualStyleBackColor = False
        '
        'btmOk
        '
        Me.btmOk.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btmOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btmOk.Location = New System.Drawing.Point(209, 125)
        Me.btmOk.Name = "btmOk"
        Me.btmOk.Size = New System.Drawing.Size(177, 44)
        Me.btmOk.TabIndex = 6
        Me.btmOk.Text = "Ok"
        Me.btmOk.UseVisualStyleBackColor = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescrizione.Location = New System.Drawing.Point(137, 53)
        Me.txtDescrizione.MaxLength = 25
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(249, 24)
        Me.txtDescrizione.TabIndex = 7
        Me.txtDescrizione.Tag = Nothing
        '
        'NuovaVoce
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(399, 176)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.btmOk)
        Me.Controls.Add(Me.btmAnnulla)
        Me.Controls.Add(Me.cmbNumeroVoce)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(415, 220)
        Me.MinimumSize = New System.Drawing.Size(415, 215)
        Me.Name = "NuovaVoce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuova Voce"
        CType(Me.txtDescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbNumeroVoce As System.Windows.Forms.ComboBox
    Friend WithEvents btmAnnulla As System.Windows.Forms.Button
    Friend WithEvents btmOk As System.Windows.Forms.Button
    Friend WithEvents txtDescrizione As C1.Win.C1Input.C1TextBox
End Class
