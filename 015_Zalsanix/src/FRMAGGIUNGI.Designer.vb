<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAggiungi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAggiungi))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C1List1 = New C1.Win.C1List.C1List()
        Me.Brani1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Zalsanix.DataSet1()
        Me.chkAssociati = New System.Windows.Forms.CheckBox()
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.LabelCopy1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Cantanti1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Cantanti1TableAdapter = New Zalsanix.DataSet1TableAdapters.Cantanti1TableAdapter()
        Me.LabelCopy1TableAdapter = New Zalsanix.DataSet1TableAdapters.LabelCopy1TableAdapter()
        Me.Brani1TableAdapter = New Zalsanix.DataSet1TableAdapters.Brani1TableAdapter()
        Me.Brani_conLCTableAdapter1 = New Zalsanix.DataSet2TableAdapters.Brani_conLCTableAdapter()
        Me.DataSet2 = New Zalsanix.DataSet2()
        Me.Brani_conLC_BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.C1List1, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Brani1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LabelCopy1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Cantanti1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Brani_conLC_BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "LblLl"
        '
        'C1List1
        '
        Me.C1List1.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1List1.AllowColMove = false
        Me.C1List1.AllowRowSizing = C1.Win.C1List.RowSizingEnum.None
        Me.C1List1.AlternatingRows = true
        Me.C1List1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.C1List1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1List1.Caption = ""
        Me.C1List1.ColumnWidth = 100
        Me.C1List1.DataSource = Me.Brani1BindingSource
        Me.C1List1.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        '
        'C1List1.Images
        '
        Me.C1List1.Images.Add(CType(resources.GetObject("C1List1.Images"),System.Drawing.Image))
        Me.C1List1.ItemHeight = 15
        Me.C1List1.Location = New System.Drawing.Point(20, 76)
        Me.C1List1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.C1List1.MatchEntryTimeout = CType(2000,Long)
        Me.C1List1.Name = "C1List1"
        '
        '
        '
        Me.C1List1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.C1List1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.C1List1.PreviewInfo.ZoomFactor = 75
        Me.C1List1.PrintInfo.PageSettings = CType(resources.GetObject("C1List1.PrintInfo.PageSettings"),System.Drawing.Printing.PageSettings)
        Me.C1List1.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1List1.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1List1.SelectionMode = C1.Win.C1List.SelectionModeEnum.CheckBox
        Me.C1List1.ShowHeaderCheckBox = true
        Me.C1List1.Size = New System.Drawing.Size(661, 324)
        Me.C1List1.SpringMode = true
        Me.C1List1.TabIndex = 8
        Me.C1List1.VisualStyle = C1.Win.C1List.VisualStyle.Office2010Silver
        '
        'C1List1.PropBag
        '
        Me.C1List1.PropBag = resources.GetString("C1List1.PropBag")
        '
        'Brani1BindingSource
        '
        Me.Brani1BindingSource.DataMember = "Brani1"
        Me.Brani1BindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'chkAssociati
        '
        Me.chkAssociati.AutoSize = true
        Me.chkAssociati.Location = New System.Drawing.Point(20, 47)
        Me.chkAssociati.Name = "chkAssociati"
        Me.chkAssociati.Size = New System.Drawing.Size(216, 22)
        Me.chkAssociati.TabIndex = 9
        Me.chkAssociati.Text = "Mostra solo brani non associati"
        Me.chkAssociati.UseVisualStyleBackColor = true
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(20, 408)
        Me.Pulsantiera.Margin = New System.Windows.Forms.Padding(4)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(1126, 52)
        Me.Pulsantiera.TabIndex = 10
        '
        'LabelCopy1BindingSource
        '
        Me.LabelCopy1BindingSource.DataMember = "LabelCopy1"
        Me.LabelCopy1BindingSource.DataSource = Me.DataSet1
        '
        'Cantanti1BindingSource
        '
        Me.Cantanti1BindingSource.DataMember = "Cantanti1"
        Me.Cantanti1BindingSource.DataSource = Me.DataSet1
        '
        'Cantanti1TableAdapter
        '
        Me.Cantanti1TableAdapter.ClearBeforeFill = true
        '
        'LabelCopy1TableAdapter
        '
        Me.LabelCopy1TableAdapter.ClearBeforeFill = true
        '
        'Brani1TableAdapter
        '
        Me.Brani1TableAdapter.ClearBeforeFill = true
        '
        'Brani_conLCTableAdapter1
        '
        Me.Brani_conLCTableAdapter1.ClearBeforeFill = true
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Brani_conLC_BindingSource1
        '
        Me.Brani_conLC_BindingSource1.DataMember = "Brani_conLC"
        Me.Brani_conLC_BindingSource1.DataSource = Me.DataSet2
        '
        'frmAggiungi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 18!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 488)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.chkAssociati)
        Me.Controls.Add(Me.C1List1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmAggiungi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IMPORTAZIONE"
        CType(Me.C1List1, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Brani1BindingSource, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LabelCopy1BindingSource, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Cantanti1BindingSource, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Brani_conLC_BindingSource1, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataSet1 As Zalsanix.DataSet1
    Friend WithEvents C1List1 As C1.Win.C1List.C1List
    Friend WithEvents Cantanti1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Cantanti1TableAdapter As Zalsanix.DataSet1TableAdapters.Cantanti1TableAdapter
    Friend WithEvents LabelCopy1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LabelCopy1TableAdapter As Zalsanix.DataSet1TableAdapters.LabelCopy1TableAdapter
    Friend WithEvents Brani1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Brani1TableAdapter As Zalsanix.DataSet1TableAdapters.Brani1TableAdapter
    Friend WithEvents chkAssociati As System.Windows.Forms.CheckBox
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents Brani_conLCTableAdapter1 As Zalsanix.DataSet2TableAdapters.Brani_conLCTableAdapter
    Friend WithEvents DataSet2 As Zalsanix.DataSet2
    Friend WithEvents Brani_conLC_BindingSource1 As System.Windows.Forms.BindingSource
End Class
