<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditAttivita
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditAttivita))
        Me.lblAttivita = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.numPrezzoStandard = New C1.Win.C1Input.C1NumericEdit()
        Me.chkPeriodo = New C1.Win.C1Input.C1CheckBox()
        Me.lblvalore = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAttivita = New System.Windows.Forms.TextBox()
        Me.btnInserisci = New C1.Win.C1Input.C1Button()
        Me.btnAnnulla = New C1.Win.C1Input.C1Button()
        Me.chkPercentuale = New C1.Win.C1Input.C1CheckBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numPrezzoStandard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPeriodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnInserisci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAnnulla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPercentuale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAttivita
        '
        Me.lblAttivita.AutoSize = True
        Me.lblAttivita.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttivita.Location = New System.Drawing.Point(12, 9)
        Me.lblAttivita.Name = "lblAttivita"
        Me.lblAttivita.Size = New System.Drawing.Size(191, 23)
        Me.lblAttivita.TabIndex = 16
        Me.lblAttivita.Text = "Crea una nuova attività"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkPercentuale)
        Me.GroupBox1.Controls.Add(Me.numPrezzoStandard)
        Me.GroupBox1.Controls.Add(Me.chkPeriodo)
        Me.GroupBox1.Controls.Add(Me.lblvalore)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtAttivita)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(12, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(435, 106)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati attivita"
        '
        'numPrezzoStandard
        '
        Me.numPrezzoStandard.Calculator.DisplayFormat = "c"
        Me.numPrezzoStandard.DataType = GetType(Double)
        Me.numPrezzoStandard.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoStandard.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.numPrezzoStandard.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoStandard.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.numPrezzoStandard.Location = New System.Drawing.Point(66, 66)
        Me.numPrezzoStandard.Name = "numPrezzoStandard"
        Me.numPrezzoStandard.Size = New System.Drawing.Size(95, 20)
        Me.numPrezzoStandard.TabIndex = 30
        Me.numPrezzoStandard.Tag = Nothing
        Me.numPrezzoStandard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkPeriodo
        '
        Me.chkPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkPeriodo.Location = New System.Drawing.Point(271, 45)
        Me.chkPeriodo.Name = "chkPeriodo"
        Me.chkPeriodo.Size = New System.Drawing.Size(158, 17)
        Me.chkPeriodo.TabIndex = 23
        Me.chkPeriodo.Text = "Relativa ad un periodo"
        Me.chkPeriodo.UseVisualStyleBackColor = True
        Me.chkPeriodo.Value = Nothing
        '
        'lblvalore
        '
        Me.lblvalore.AutoSize = True
        Me.lblvalore.Location = New System.Drawing.Point(7, 69)
        Me.lblvalore.Name = "lblvalore"
        Me.lblvalore.Size = New System.Drawing.Size(44, 14)
        Me.lblvalore.TabIndex = 21
        Me.lblvalore.Text = "Prezzo:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 14)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Attività:"
        '
        'txtAttivita
        '
        Me.txtAttivita.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAttivita.Location = New System.Drawing.Point(66, 18)
        Me.txtAttivita.Name = "txtAttivita"
        Me.txtAttivita.Size = New System.Drawing.Size(363, 22)
        Me.txtAttivita.TabIndex = 13
        '
        'btnInserisci
        '
        Me.btnInserisci.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnInserisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInserisci.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnInserisci.Location = New System.Drawing.Point(12, 156)
        Me.btnInserisci.Name = "btnInserisci"
        Me.btnInserisci.Size = New System.Drawing.Size(138, 42)
        Me.btnInserisci.TabIndex = 25
        Me.btnInserisci.Text = "Salva"
        Me.btnInserisci.UseVisualStyleBackColor = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnAnnulla.Location = New System.Drawing.Point(156, 156)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(138, 42)
        Me.btnAnnulla.TabIndex = 27
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'chkPercentuale
        '
        Me.chkPercentuale.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkPercentuale.Location = New System.Drawing.Point(271, 68)
        Me.chkPercentuale.Name = "chkPercentuale"
        Me.chkPercentuale.Size = New System.Drawing.Size(158, 17)
        Me.chkPercentuale.TabIndex = 31
        Me.chkPercentuale.Text = "Percentuale"
        Me.chkPercentuale.UseVisualStyleBackColor = True
        Me.chkPercentuale.Value = Nothing
        '
        'frmEditAttivita
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(459, 211)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnInserisci)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblAttivita)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEditAttivita"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmEditAttivita"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numPrezzoStandard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPeriodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnInserisci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAnnulla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPercentuale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents lblAttivita As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblvalore As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAttivita As System.Windows.Forms.TextBox
    Friend WithEvents chkPeriodo As C1.Win.C1Input.C1CheckBox
    Friend WithEvents btnInserisci As C1.Win.C1Input.C1Button
    Friend WithEvents btnAnnulla As C1.Win.C1Input.C1Button
    Friend WithEvents numPrezzoStandard As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents chkPercentuale As C1.Win.C1Input.C1CheckBox
End Class
