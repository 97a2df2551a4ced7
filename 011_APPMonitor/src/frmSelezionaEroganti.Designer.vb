<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelezionaEroganti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelezionaEroganti))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpPeriodo = New System.Windows.Forms.GroupBox()
        Me.dateFiltroA = New C1.Win.C1Input.C1DateEdit()
        Me.dateFiltroDa = New C1.Win.C1Input.C1DateEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkFatturato = New C1.Win.C1Input.C1CheckBox()
        Me.btnEsegui = New System.Windows.Forms.Button()
        Me.bntAnnulla = New System.Windows.Forms.Button()
        Me.Cnt_Selezione1 = New FeniceUC.cnt_Selezione()
        Me.grpFatturato = New System.Windows.Forms.GroupBox()
        Me.chkNonFatturato = New C1.Win.C1Input.C1CheckBox()
        Me.chkRiepilogoGenerale = New C1.Win.C1Input.C1CheckBox()
        Me.txtAliquotaIVA = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpPeriodo.SuspendLayout()
        CType(Me.dateFiltroA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateFiltroDa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFatturato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFatturato.SuspendLayout()
        CType(Me.chkNonFatturato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRiepilogoGenerale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Filtro da"
        '
        'grpPeriodo
        '
        Me.grpPeriodo.Controls.Add(Me.dateFiltroA)
        Me.grpPeriodo.Controls.Add(Me.dateFiltroDa)
        Me.grpPeriodo.Controls.Add(Me.Label2)
        Me.grpPeriodo.Controls.Add(Me.Label1)
        Me.grpPeriodo.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.grpPeriodo.Location = New System.Drawing.Point(329, 44)
        Me.grpPeriodo.Name = "grpPeriodo"
        Me.grpPeriodo.Size = New System.Drawing.Size(292, 96)
        Me.grpPeriodo.TabIndex = 2
        Me.grpPeriodo.TabStop = False
        Me.grpPeriodo.Text = "Periodo selezionato"
        '
        'dateFiltroA
        '
        Me.dateFiltroA.AllowSpinLoop = False
        Me.dateFiltroA.Calendar.DayNameLength = 1
        Me.dateFiltroA.DisplayFormat.CustomFormat = "dd/MM/yyyy"
        Me.dateFiltroA.DisplayFormat.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.dateFiltroA.DisplayFormat.Inherit = CType(472, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.dateFiltroA.EditFormat.CustomFormat = "dd/MM/yyyy"
        Me.dateFiltroA.EditFormat.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.dateFiltroA.EditFormat.Inherit = CType(472, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.dateFiltroA.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.dateFiltroA.Location = New System.Drawing.Point(134, 62)
        Me.dateFiltroA.Name = "dateFiltroA"
        Me.dateFiltroA.Size = New System.Drawing.Size(121, 24)
        Me.dateFiltroA.TabIndex = 6
        Me.dateFiltroA.Tag = Nothing
        '
        'dateFiltroDa
        '
        Me.dateFiltroDa.AllowSpinLoop = False
        Me.dateFiltroDa.Calendar.DayNameLength = 1
        Me.dateFiltroDa.DisplayFormat.CustomFormat = "dd/MM/yyyy"
        Me.dateFiltroDa.DisplayFormat.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.dateFiltroDa.DisplayFormat.Inherit = CType(472, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.dateFiltroDa.EditFormat.CustomFormat = "dd/MM/yyyy"
        Me.dateFiltroDa.EditFormat.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.dateFiltroDa.EditFormat.Inherit = CType(472, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.dateFiltroDa.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.dateFiltroDa.Location = New System.Drawing.Point(134, 28)
        Me.dateFiltroDa.Name = "dateFiltroDa"
        Me.dateFiltroDa.Size = New System.Drawing.Size(121, 24)
        Me.dateFiltroDa.TabIndex = 5
        Me.dateFiltroDa.Tag = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Filtro a"
        '
        'chkFatturato
        '
        Me.chkFatturato.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkFatturato.Location = New System.Drawing.Point(6, 25)
        Me.chkFatturato.Name = "chkFatturato"
        Me.chkFatturato.Size = New System.Drawing.Size(241, 24)
        Me.chkFatturato.TabIndex = 7
        Me.chkFatturato.Text = "Escludi attività fatturate"
        Me.chkFatturato.UseVisualStyleBackColor = True
        Me.chkFatturato.Value = Nothing
        '
        'btnEsegui
        '
        Me.btnEsegui.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnEsegui.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsegui.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnEsegui.Location = New System.Drawing.Point(28, 424)
        Me.btnEsegui.Name = "btnEsegui"
        Me.btnEsegui.Size = New System.Drawing.Size(138, 42)
        Me.btnEsegui.TabIndex = 3
        Me.btnEsegui.Text = "Genera Report"
        Me.btnEsegui.UseVisualStyleBackColor = False
        '
        'bntAnnulla
        '
        Me.bntAnnulla.BackColor = System.Drawing.SystemColors.ControlLight
        Me.bntAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bntAnnulla.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.bntAnnulla.Location = New System.Drawing.Point(181, 424)
        Me.bntAnnulla.Name = "bntAnnulla"
        Me.bntAnnulla.Size = New System.Drawing.Size(138, 42)
        Me.bntAnnulla.TabIndex = 5
        Me.bntAnnulla.Text = "Chiudi"
        Me.bntAnnulla.UseVisualStyleBackColor = False
        '
        'Cnt_Selezione1
        '
        Me.Cnt_Selezione1.ElencoErog = Nothing
        Me.Cnt_Selezione1.ElencoPerc = Nothing
        Me.Cnt_Selezione1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cnt_Selezione1.Location = New System.Drawing.Point(13, 12)
        Me.Cnt_Selezione1.Name = "Cnt_Selezione1"
        Me.Cnt_Selezione1.OrdiPerc = 1
        Me.Cnt_Selezione1.Size = New System.Drawing.Size(316, 464)
        Me.Cnt_Selezione1.TabIndex = 4
        Me.Cnt_Selezione1.TipoArch = 0
        '
        'grpFatturato
        '
        Me.grpFatturato.Controls.Add(Me.chkFatturato)
        Me.grpFatturato.Controls.Add(Me.chkNonFatturato)
        Me.grpFatturato.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.grpFatturato.Location = New System.Drawing.Point(329, 146)
        Me.grpFatturato.Name = "grpFatturato"
        Me.grpFatturato.Size = New System.Drawing.Size(292, 86)
        Me.grpFatturato.TabIndex = 8
        Me.grpFatturato.TabStop = False
        Me.grpFatturato.Text = "Fatturato"
        '
        'chkNonFatturato
        '
        Me.chkNonFatturato.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkNonFatturato.Location = New System.Drawing.Point(6, 55)
        Me.chkNonFatturato.Name = "chkNonFatturato"
        Me.chkNonFatturato.Size = New System.Drawing.Size(241, 24)
        Me.chkNonFatturato.TabIndex = 7
        Me.chkNonFatturato.Text = "Escludi attività non fatturate"
        Me.chkNonFatturato.UseVisualStyleBackColor = True
        Me.chkNonFatturato.Value = Nothing
        '
        'chkRiepilogoGenerale
        '
        Me.chkRiepilogoGenerale.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkRiepilogoGenerale.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.chkRiepilogoGenerale.Location = New System.Drawing.Point(335, 249)
        Me.chkRiepilogoGenerale.Name = "chkRiepilogoGenerale"
        Me.chkRiepilogoGenerale.Size = New System.Drawing.Size(241, 24)
        Me.chkRiepilogoGenerale.TabIndex = 9
        Me.chkRiepilogoGenerale.Text = "Riepilogo generale"
        Me.chkRiepilogoGenerale.UseVisualStyleBackColor = True
        Me.chkRiepilogoGenerale.Value = Nothing
        '
        'txtAliquotaIVA
        '
        Me.txtAliquotaIVA.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliquotaIVA.Location = New System.Drawing.Point(335, 319)
        Me.txtAliquotaIVA.MaxLength = 5
        Me.txtAliquotaIVA.Name = "txtAliquotaIVA"
        Me.txtAliquotaIVA.Size = New System.Drawing.Size(74, 26)
        Me.txtAliquotaIVA.TabIndex = 10
        Me.txtAliquotaIVA.Text = "22"
        Me.txtAliquotaIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(335, 289)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 18)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Aliquota IVA"
        '
        'frmSelezionaEroganti
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(584, 478)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtAliquotaIVA)
        Me.Controls.Add(Me.chkRiepilogoGenerale)
        Me.Controls.Add(Me.grpFatturato)
        Me.Controls.Add(Me.bntAnnulla)
        Me.Controls.Add(Me.btnEsegui)
        Me.Controls.Add(Me.grpPeriodo)
        Me.Controls.Add(Me.Cnt_Selezione1)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(600, 517)
        Me.MinimumSize = New System.Drawing.Size(359, 517)
        Me.Name = "frmSelezionaEroganti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SELEZIONE"
        Me.grpPeriodo.ResumeLayout(False)
        Me.grpPeriodo.PerformLayout()
        CType(Me.dateFiltroA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateFiltroDa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFatturato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFatturato.ResumeLayout(False)
        CType(Me.chkNonFatturato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRiepilogoGenerale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpPeriodo As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dateFiltroDa As C1.Win.C1Input.C1DateEdit
    Friend WithEvents chkFatturato As C1.Win.C1Input.C1CheckBox
    Friend WithEvents dateFiltroA As C1.Win.C1Input.C1DateEdit
    Friend WithEvents btnEsegui As System.Windows.Forms.Button
    Friend WithEvents Cnt_Selezione1 As FeniceUC.cnt_Selezione
    Friend WithEvents bntAnnulla As System.Windows.Forms.Button
    Friend WithEvents grpFatturato As System.Windows.Forms.GroupBox
    Friend WithEvents chkNonFatturato As C1.Win.C1Input.C1CheckBox
    Friend WithEvents chkRiepilogoGenerale As C1.Win.C1Input.C1CheckBox
    Friend WithEvents txtAliquotaIVA As TextBox
    Friend WithEvents Label3 As Label
End Class
