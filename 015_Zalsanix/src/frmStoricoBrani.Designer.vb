<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoricoBrani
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStoricoBrani))
        Me.DataInserimento = New C1.Win.C1Input.C1DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtQuantita = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtISRC = New System.Windows.Forms.TextBox
        Me.Pulsantiera = New FeniceUC.ucPulsantiera
        Me.PeriodoDAL = New C1.Win.C1Input.C1DateEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.PeriodoAL = New C1.Win.C1Input.C1DateEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmbCodLC = New C1.Win.C1Input.C1ComboBox
        Me.LabelCopy1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Zalsanix.DataSet1
        Me.LabelCopy1TableAdapter = New Zalsanix.DataSet1TableAdapters.LabelCopy1TableAdapter
        Me.txtLC = New System.Windows.Forms.TextBox
        CType(Me.DataInserimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeriodoDAL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeriodoAL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cmbCodLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelCopy1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataInserimento
        '
        Me.DataInserimento.AllowSpinLoop = False
        Me.DataInserimento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataInserimento.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DataInserimento.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.DataInserimento.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.DataInserimento.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.GeneralDate
        Me.DataInserimento.DisplayFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.DataInserimento.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.GeneralDate
        Me.DataInserimento.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.DataInserimento.Enabled = False
        Me.DataInserimento.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.DataInserimento.Location = New System.Drawing.Point(133, 52)
        Me.DataInserimento.Name = "DataInserimento"
        Me.DataInserimento.Size = New System.Drawing.Size(124, 24)
        Me.DataInserimento.TabIndex = 1
        Me.DataInserimento.Tag = Nothing
        Me.DataInserimento.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.DataInserimento.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.DataInserimento.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 55)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 18)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Data inserimento"
        '
        'txtQuantita
        '
        Me.txtQuantita.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQuantita.Location = New System.Drawing.Point(133, 84)
        Me.txtQuantita.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtQuantita.MaxLength = 9
        Me.txtQuantita.Name = "txtQuantita"
        Me.txtQuantita.Size = New System.Drawing.Size(124, 26)
        Me.txtQuantita.TabIndex = 2
        Me.txtQuantita.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 88)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 18)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "Quantità"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 18)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "ISRC"
        '
        'txtISRC
        '
        Me.txtISRC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtISRC.Enabled = False
        Me.txtISRC.Location = New System.Drawing.Point(133, 18)
        Me.txtISRC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtISRC.Name = "txtISRC"
        Me.txtISRC.Size = New System.Drawing.Size(124, 26)
        Me.txtISRC.TabIndex = 0
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(16, 248)
        Me.Pulsantiera.Margin = New System.Windows.Forms.Padding(4)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(241, 52)
        Me.Pulsantiera.TabIndex = 56
        '
        'PeriodoDAL
        '
        Me.PeriodoDAL.AllowSpinLoop = False
        Me.PeriodoDAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PeriodoDAL.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PeriodoDAL.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.PeriodoDAL.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.PeriodoDAL.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.GeneralDate
        Me.PeriodoDAL.DisplayFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.PeriodoDAL.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.GeneralDate
        Me.PeriodoDAL.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.PeriodoDAL.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.PeriodoDAL.Location = New System.Drawing.Point(121, 22)
        Me.PeriodoDAL.Name = "PeriodoDAL"
        Me.PeriodoDAL.Size = New System.Drawing.Size(124, 24)
        Me.PeriodoDAL.TabIndex = 57
        Me.PeriodoDAL.Tag = Nothing
        Me.PeriodoDAL.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.PeriodoDAL.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.PeriodoDAL.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 24)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 18)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Dal"
        '
        'PeriodoAL
        '
        Me.PeriodoAL.AllowSpinLoop = False
        Me.PeriodoAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PeriodoAL.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PeriodoAL.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.PeriodoAL.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.PeriodoAL.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.GeneralDate
        Me.PeriodoAL.DisplayFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.PeriodoAL.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.GeneralDate
        Me.PeriodoAL.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.PeriodoAL.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.PeriodoAL.Location = New System.Drawing.Point(121, 52)
        Me.PeriodoAL.Name = "PeriodoAL"
        Me.PeriodoAL.Size = New System.Drawing.Size(124, 24)
        Me.PeriodoAL.TabIndex = 59
        Me.PeriodoAL.Tag = Nothing
        Me.PeriodoAL.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.PeriodoAL.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.PeriodoAL.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 54)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 18)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Al"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 121)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 18)
        Me.Label6.TabIndex = 64
        Me.Label6.Text = "Cod. Label Copy"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.PeriodoDAL)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.PeriodoAL)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 154)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(251, 87)
        Me.GroupBox1.TabIndex = 65
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Periodo di riferimento"
        '
        'cmbCodLC
        '
        Me.cmbCodLC.AllowSpinLoop = False
        Me.cmbCodLC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbCodLC.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.LabelCopy1BindingSource, "CodLabelCopy", True))
        Me.cmbCodLC.GapHeight = 0
        Me.cmbCodLC.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.cmbCodLC.ItemsDisplayMember = ""
        Me.cmbCodLC.ItemsValueMember = ""
        Me.cmbCodLC.Location = New System.Drawing.Point(133, 118)
        Me.cmbCodLC.Name = "cmbCodLC"
        Me.cmbCodLC.Size = New System.Drawing.Size(124, 24)
        Me.cmbCodLC.TabIndex = 66
        Me.cmbCodLC.Tag = Nothing
        Me.cmbCodLC.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.cmbCodLC.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'LabelCopy1BindingSource
        '
        Me.LabelCopy1BindingSource.DataMember = "LabelCopy1"
        Me.LabelCopy1BindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelCopy1TableAdapter
        '
        Me.LabelCopy1TableAdapter.ClearBeforeFill = True
        '
        'txtLC
        '
        Me.txtLC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLC.Enabled = False
        Me.txtLC.Location = New System.Drawing.Point(133, 18)
        Me.txtLC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLC.Name = "txtLC"
        Me.txtLC.Size = New System.Drawing.Size(124, 26)
        Me.txtLC.TabIndex = 67
        Me.txtLC.Visible = False
        '
        'frmStoricoBrani
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(275, 309)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtLC)
        Me.Controls.Add(Me.cmbCodLC)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.txtQuantita)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DataInserimento)
        Me.Controls.Add(Me.txtISRC)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStoricoBrani"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AGGIUNTA RILEVAZIONE DI VENDITA"
        CType(Me.DataInserimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeriodoDAL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeriodoAL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cmbCodLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelCopy1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataInserimento As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtQuantita As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtISRC As System.Windows.Forms.TextBox
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents PeriodoDAL As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PeriodoAL As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCodLC As C1.Win.C1Input.C1ComboBox
    Friend WithEvents DataSet1 As Zalsanix.DataSet1
    Friend WithEvents LabelCopy1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LabelCopy1TableAdapter As Zalsanix.DataSet1TableAdapters.LabelCopy1TableAdapter
    Friend WithEvents txtLC As System.Windows.Forms.TextBox
End Class
