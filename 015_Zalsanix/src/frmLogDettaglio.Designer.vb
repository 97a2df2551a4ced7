<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogDettaglio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogDettaglio))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtData = New System.Windows.Forms.TextBox
        Me.txtNomeUtente = New System.Windows.Forms.TextBox
        Me.txtIDevento = New System.Windows.Forms.TextBox
        Me.chkErrore = New C1.Win.C1Input.C1CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCantante = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDettaglio = New System.Windows.Forms.TextBox
        Me.txtCF = New System.Windows.Forms.TextBox
        Me.txtPICF = New System.Windows.Forms.TextBox
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkErrore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtData)
        Me.GroupBox1.Controls.Add(Me.txtNomeUtente)
        Me.GroupBox1.Controls.Add(Me.txtIDevento)
        Me.GroupBox1.Controls.Add(Me.chkErrore)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(548, 82)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati sessione"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(301, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 14)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Si è verificato un errore:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(301, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 14)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Data:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 14)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Nome utente:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 14)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "ID Evento:"
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(343, 19)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(190, 22)
        Me.txtData.TabIndex = 15
        '
        'txtNomeUtente
        '
        Me.txtNomeUtente.Location = New System.Drawing.Point(96, 48)
        Me.txtNomeUtente.Name = "txtNomeUtente"
        Me.txtNomeUtente.Size = New System.Drawing.Size(139, 22)
        Me.txtNomeUtente.TabIndex = 14
        '
        'txtIDevento
        '
        Me.txtIDevento.Location = New System.Drawing.Point(96, 19)
        Me.txtIDevento.Name = "txtIDevento"
        Me.txtIDevento.Size = New System.Drawing.Size(61, 22)
        Me.txtIDevento.TabIndex = 13
        '
        'chkErrore
        '
        Me.chkErrore.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkErrore.Location = New System.Drawing.Point(442, 47)
        Me.chkErrore.Name = "chkErrore"
        Me.chkErrore.Size = New System.Drawing.Size(21, 22)
        Me.chkErrore.TabIndex = 11
        Me.chkErrore.UseVisualStyleBackColor = True
        Me.chkErrore.Value = Nothing
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtCantante)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtDettaglio)
        Me.GroupBox2.Controls.Add(Me.txtCF)
        Me.GroupBox2.Controls.Add(Me.txtPICF)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 131)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(548, 171)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informazione evento"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 14)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Cantante:"
        '
        'txtCantante
        '
        Me.txtCantante.Location = New System.Drawing.Point(96, 53)
        Me.txtCantante.Name = "txtCantante"
        Me.txtCantante.Size = New System.Drawing.Size(175, 22)
        Me.txtCantante.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 14)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Dettaglio:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(287, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 14)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "CF Cantante:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 14)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "PI/CF Erogante:"
        '
        'txtDettaglio
        '
        Me.txtDettaglio.Location = New System.Drawing.Point(96, 81)
        Me.txtDettaglio.Multiline = True
        Me.txtDettaglio.Name = "txtDettaglio"
        Me.txtDettaglio.Size = New System.Drawing.Size(437, 83)
        Me.txtDettaglio.TabIndex = 18
        '
        'txtCF
        '
        Me.txtCF.Location = New System.Drawing.Point(367, 53)
        Me.txtCF.Name = "txtCF"
        Me.txtCF.Size = New System.Drawing.Size(165, 22)
        Me.txtCF.TabIndex = 17
        '
        'txtPICF
        '
        Me.txtPICF.Location = New System.Drawing.Point(96, 25)
        Me.txtPICF.Name = "txtPICF"
        Me.txtPICF.Size = New System.Drawing.Size(175, 22)
        Me.txtPICF.TabIndex = 16
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizione.Location = New System.Drawing.Point(12, 9)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(123, 23)
        Me.lblDescrizione.TabIndex = 13
        Me.lblDescrizione.Text = "lblDescrizione"
        '
        'frmLogDettaglio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(570, 307)
        Me.Controls.Add(Me.lblDescrizione)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(586, 346)
        Me.MinimumSize = New System.Drawing.Size(586, 346)
        Me.Name = "frmLogDettaglio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DETTAGLIO EVENTO"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.chkErrore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkErrore As C1.Win.C1Input.C1CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents txtData As System.Windows.Forms.TextBox
    Friend WithEvents txtNomeUtente As System.Windows.Forms.TextBox
    Friend WithEvents txtIDevento As System.Windows.Forms.TextBox
    Friend WithEvents txtDettaglio As System.Windows.Forms.TextBox
    Friend WithEvents txtCF As System.Windows.Forms.TextBox
    Friend WithEvents txtPICF As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCantante As System.Windows.Forms.TextBox
End Class
