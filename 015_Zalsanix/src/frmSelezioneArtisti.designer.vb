<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelezioneArtisti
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelezioneArtisti))
        Me.List1 = New C1.Win.C1List.C1List()
        Me.CantantiBS = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Zalsanix.DataSet1()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBCF = New System.Windows.Forms.RadioButton()
        Me.RBCN = New System.Windows.Forms.RadioButton()
        Me.RBNA = New System.Windows.Forms.RadioButton()
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.btnTutti = New System.Windows.Forms.Button()
        Me.btnNessuno = New System.Windows.Forms.Button()
        Me.txtRicerca = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkTutti = New System.Windows.Forms.CheckBox()
        Me.CantantiTA = New Zalsanix.DataSet1TableAdapters.CantantiTableAdapter()
        Me.cmbPeriodoDal = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbPeriodoAl = New System.Windows.Forms.ComboBox()
        Me.PanelPeriodo = New System.Windows.Forms.Panel()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CantantiBS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.PanelPeriodo.SuspendLayout()
        Me.SuspendLayout()
        '
        'List1
        '
        Me.List1.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.List1.Caption = "ARTISTI"
        Me.List1.ColumnHeaders = False
        Me.List1.DataSource = Me.CantantiBS
        Me.List1.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.List1.Images.Add(CType(resources.GetObject("List1.Images"), System.Drawing.Image))
        Me.List1.ItemHeight = 15
        Me.List1.Location = New System.Drawing.Point(4, 34)
        Me.List1.MatchEntryTimeout = CType(2000, Long)
        Me.List1.Name = "List1"
        '
        '
        '
        Me.List1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.List1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.List1.PreviewInfo.ZoomFactor = 75.0R
        Me.List1.PrintInfo.PageSettings = CType(resources.GetObject("List1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.List1.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.List1.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.List1.SelectionMode = C1.Win.C1List.SelectionModeEnum.MultiExtended
        Me.List1.ShowHeaderCheckBox = False
        Me.List1.Size = New System.Drawing.Size(364, 319)
        Me.List1.TabIndex = 1
        Me.List1.Text = "C1List1"
        Me.List1.VisualStyle = C1.Win.C1List.VisualStyle.Office2010Blue
        Me.List1.PropBag = resources.GetString("List1.PropBag")
        '
        'CantantiBS
        '
        Me.CantantiBS.DataMember = "Cantanti"
        Me.CantantiBS.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBCF)
        Me.GroupBox1.Controls.Add(Me.RBCN)
        Me.GroupBox1.Controls.Add(Me.RBNA)
        Me.GroupBox1.Location = New System.Drawing.Point(374, 34)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 94)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ordinamento"
        '
        'RBCF
        '
        Me.RBCF.AutoSize = True
        Me.RBCF.Location = New System.Drawing.Point(7, 68)
        Me.RBCF.Name = "RBCF"
        Me.RBCF.Size = New System.Drawing.Size(93, 18)
        Me.RBCF.TabIndex = 2
        Me.RBCF.Text = "Codice fiscale"
        Me.RBCF.UseVisualStyleBackColor = True
        '
        'RBCN
        '
        Me.RBCN.AutoSize = True
        Me.RBCN.Location = New System.Drawing.Point(7, 44)
        Me.RBCN.Name = "RBCN"
        Me.RBCN.Size = New System.Drawing.Size(100, 18)
        Me.RBCN.TabIndex = 1
        Me.RBCN.Text = "Cognome Nome"
        Me.RBCN.UseVisualStyleBackColor = True
        '
        'RBNA
        '
        Me.RBNA.AutoSize = True
        Me.RBNA.Checked = True
        Me.RBNA.Location = New System.Drawing.Point(7, 20)
        Me.RBNA.Name = "RBNA"
        Me.RBNA.Size = New System.Drawing.Size(82, 18)
        Me.RBNA.TabIndex = 0
        Me.RBNA.TabStop = True
        Me.RBNA.Text = "Nome d'arte"
        Me.RBNA.UseVisualStyleBackColor = True
        '
        'Pulsantiera
        '
        Me.Pulsantiera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(4, 399)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(294, 52)
        Me.Pulsantiera.TabIndex = 3
        '
        'btnTutti
        '
        Me.btnTutti.Location = New System.Drawing.Point(4, 5)
        Me.btnTutti.Name = "btnTutti"
        Me.btnTutti.Size = New System.Drawing.Size(75, 23)
        Me.btnTutti.TabIndex = 4
        Me.btnTutti.Text = "Tutti"
        Me.btnTutti.UseVisualStyleBackColor = True
        '
        'btnNessuno
        '
        Me.btnNessuno.Location = New System.Drawing.Point(293, 5)
        Me.btnNessuno.Name = "btnNessuno"
        Me.btnNessuno.Size = New System.Drawing.Size(75, 23)
        Me.btnNessuno.TabIndex = 5
        Me.btnNessuno.Text = "Nessuno"
        Me.btnNessuno.UseVisualStyleBackColor = True
        '
        'txtRicerca
        '
        Me.txtRicerca.Location = New System.Drawing.Point(4, 373)
        Me.txtRicerca.Name = "txtRicerca"
        Me.txtRicerca.Size = New System.Drawing.Size(364, 20)
        Me.txtRicerca.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 356)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 14)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Artista da ricercare"
        '
        'chkTutti
        '
        Me.chkTutti.AutoSize = True
        Me.chkTutti.Location = New System.Drawing.Point(375, 146)
        Me.chkTutti.Name = "chkTutti"
        Me.chkTutti.Size = New System.Drawing.Size(96, 18)
        Me.chkTutti.TabIndex = 8
        Me.chkTutti.Text = "Visualizza tutti"
        Me.chkTutti.UseVisualStyleBackColor = True
        '
        'CantantiTA
        '
        Me.CantantiTA.ClearBeforeFill = True
        '
        'cmbPeriodoDal
        '
        Me.cmbPeriodoDal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPeriodoDal.FormattingEnabled = True
        Me.cmbPeriodoDal.Location = New System.Drawing.Point(0, 15)
        Me.cmbPeriodoDal.Name = "cmbPeriodoDal"
        Me.cmbPeriodoDal.Size = New System.Drawing.Size(121, 22)
        Me.cmbPeriodoDal.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(-1, -2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 14)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Periodo dal"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(-1, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 14)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Periodo al"
        '
        'cmbPeriodoAl
        '
        Me.cmbPeriodoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPeriodoAl.FormattingEnabled = True
        Me.cmbPeriodoAl.Location = New System.Drawing.Point(0, 66)
        Me.cmbPeriodoAl.Name = "cmbPeriodoAl"
        Me.cmbPeriodoAl.Size = New System.Drawing.Size(121, 22)
        Me.cmbPeriodoAl.TabIndex = 11
        '
        'PanelPeriodo
        '
        Me.PanelPeriodo.Controls.Add(Me.cmbPeriodoAl)
        Me.PanelPeriodo.Controls.Add(Me.Label3)
        Me.PanelPeriodo.Controls.Add(Me.cmbPeriodoDal)
        Me.PanelPeriodo.Controls.Add(Me.Label2)
        Me.PanelPeriodo.Location = New System.Drawing.Point(374, 184)
        Me.PanelPeriodo.Name = "PanelPeriodo"
        Me.PanelPeriodo.Size = New System.Drawing.Size(129, 106)
        Me.PanelPeriodo.TabIndex = 13
        '
        'frmSelezioneArtisti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(506, 456)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelPeriodo)
        Me.Controls.Add(Me.chkTutti)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtRicerca)
        Me.Controls.Add(Me.btnNessuno)
        Me.Controls.Add(Me.btnTutti)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.List1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmSelezioneArtisti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SELEZIONE"
        CType(Me.List1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CantantiBS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelPeriodo.ResumeLayout(False)
        Me.PanelPeriodo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents List1 As C1.Win.C1List.C1List
    Friend WithEvents DataSet1 As Zalsanix.DataSet1
    Friend WithEvents CantantiBS As System.Windows.Forms.BindingSource
    Friend WithEvents CantantiTA As Zalsanix.DataSet1TableAdapters.CantantiTableAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents RBCF As System.Windows.Forms.RadioButton
    Friend WithEvents RBCN As System.Windows.Forms.RadioButton
    Friend WithEvents RBNA As System.Windows.Forms.RadioButton
    Friend WithEvents btnTutti As System.Windows.Forms.Button
    Friend WithEvents btnNessuno As System.Windows.Forms.Button
    Friend WithEvents txtRicerca As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkTutti As System.Windows.Forms.CheckBox
    Friend WithEvents cmbPeriodoDal As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbPeriodoAl As System.Windows.Forms.ComboBox
    Friend WithEvents PanelPeriodo As System.Windows.Forms.Panel
End Class
