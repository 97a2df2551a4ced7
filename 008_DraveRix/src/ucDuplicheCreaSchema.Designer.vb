<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDuplicheCreaSchema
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSalvaSchema = New System.Windows.Forms.Button()
        Me.txtAllegato = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbSchemi = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSchema = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSalvaSchema)
        Me.GroupBox1.Controls.Add(Me.txtAllegato)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtDescrizione)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbSchemi)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblSchema)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(231, 209)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Creazione Duplicazioni Automatiche"
        '
        'btnSalvaSchema
        '
        Me.btnSalvaSchema.ForeColor = System.Drawing.Color.Black
        Me.btnSalvaSchema.Location = New System.Drawing.Point(6, 176)
        Me.btnSalvaSchema.Name = "btnSalvaSchema"
        Me.btnSalvaSchema.Size = New System.Drawing.Size(108, 26)
        Me.btnSalvaSchema.TabIndex = 8
        Me.btnSalvaSchema.Text = "Crea schema"
        Me.btnSalvaSchema.UseVisualStyleBackColor = True
        '
        'txtAllegato
        '
        Me.txtAllegato.Location = New System.Drawing.Point(6, 147)
        Me.txtAllegato.Name = "txtAllegato"
        Me.txtAllegato.Size = New System.Drawing.Size(219, 23)
        Me.txtAllegato.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Allegato: "
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Location = New System.Drawing.Point(6, 103)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(219, 23)
        Me.txtDescrizione.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Descrizione: "
        '
        'cmbSchemi
        '
        Me.cmbSchemi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSchemi.FormattingEnabled = True
        Me.cmbSchemi.Location = New System.Drawing.Point(139, 56)
        Me.cmbSchemi.Name = "cmbSchemi"
        Me.cmbSchemi.Size = New System.Drawing.Size(86, 23)
        Me.cmbSchemi.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Schema min richiesto: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Schema: "
        '
        'lblSchema
        '
        Me.lblSchema.AutoSize = True
        Me.lblSchema.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchema.ForeColor = System.Drawing.Color.Black
        Me.lblSchema.Location = New System.Drawing.Point(67, 33)
        Me.lblSchema.Name = "lblSchema"
        Me.lblSchema.Size = New System.Drawing.Size(47, 15)
        Me.lblSchema.TabIndex = 0
        Me.lblSchema.Text = "XXXXX"
        '
        'ucDuplicheCreaSchema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ucDuplicheCreaSchema"
        Me.Size = New System.Drawing.Size(238, 216)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblSchema As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbSchemi As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtAllegato As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents btnSalvaSchema As Button
End Class
