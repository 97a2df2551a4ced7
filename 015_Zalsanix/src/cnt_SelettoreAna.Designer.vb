<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnt_SelettoreAna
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

	'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
	'Può essere modificata in Progettazione Windows Form.  
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.btnCantante = New C1.Win.C1Input.C1Button()
		Me.cmbCantante = New System.Windows.Forms.ComboBox()
		Me.CantantiBS = New System.Windows.Forms.BindingSource(Me.components)
		Me.DataSet1 = New Zalsanix.DataSet1()
		Me.btnBrano = New C1.Win.C1Input.C1Button()
		Me.cmbBrano = New System.Windows.Forms.ComboBox()
		Me.BraniBS = New System.Windows.Forms.BindingSource(Me.components)
		Me.btnLCopy = New C1.Win.C1Input.C1Button()
		Me.cmbLCopy = New System.Windows.Forms.ComboBox()
		Me.LabelCopyBS = New System.Windows.Forms.BindingSource(Me.components)
		Me.TtCantanti = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
		Me.TtBrani = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
		Me.TtLCopy = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
		Me.CantantiTA = New Zalsanix.DataSet1TableAdapters.CantantiTableAdapter()
		Me.BraniTA = New Zalsanix.DataSet1TableAdapters.BraniTableAdapter()
		Me.LabelCopyTA = New Zalsanix.DataSet1TableAdapters.LabelCopyTableAdapter()
		Me.btnAnnullaFiltro = New C1.Win.C1Input.C1Button()
		Me.TtAnnulla = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
		Me.TtSelCantanti = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
		Me.TtSelBrani = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
		Me.TtSelLC = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
		CType(Me.btnCantante, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CantantiBS, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.btnBrano, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BraniBS, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.btnLCopy, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LabelCopyBS, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.btnAnnullaFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'btnCantante
		'
		Me.btnCantante.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnCantante.Location = New System.Drawing.Point(4, 6)
		Me.btnCantante.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.btnCantante.Name = "btnCantante"
		Me.btnCantante.Size = New System.Drawing.Size(41, 20)
		Me.btnCantante.TabIndex = 14
		Me.btnCantante.Text = "C"
		Me.btnCantante.UseVisualStyleBackColor = True
		Me.btnCantante.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
		Me.btnCantante.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
		'
		'cmbCantante
		'
		Me.cmbCantante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.cmbCantante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
		Me.cmbCantante.BackColor = System.Drawing.Color.PaleGreen
		Me.cmbCantante.DataSource = Me.CantantiBS
		Me.cmbCantante.DisplayMember = "C"
		Me.cmbCantante.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmbCantante.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbCantante.FormattingEnabled = True
		Me.cmbCantante.Location = New System.Drawing.Point(50, 3)
		Me.cmbCantante.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.cmbCantante.Name = "cmbCantante"
		Me.cmbCantante.Size = New System.Drawing.Size(303, 26)
		Me.cmbCantante.TabIndex = 13
		Me.cmbCantante.ValueMember = "CoFi"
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
		'btnBrano
		'
		Me.btnBrano.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnBrano.Location = New System.Drawing.Point(4, 35)
		Me.btnBrano.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.btnBrano.Name = "btnBrano"
		Me.btnBrano.Size = New System.Drawing.Size(41, 20)
		Me.btnBrano.TabIndex = 16
		Me.btnBrano.Text = "C"
		Me.btnBrano.UseVisualStyleBackColor = True
		Me.btnBrano.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
		Me.btnBrano.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
		'
		'cmbBrano
		'
		Me.cmbBrano.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.cmbBrano.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
		Me.cmbBrano.BackColor = System.Drawing.Color.LemonChiffon
		Me.cmbBrano.DataSource = Me.BraniBS
		Me.cmbBrano.DisplayMember = "C"
		Me.cmbBrano.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmbBrano.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbBrano.FormattingEnabled = True
		Me.cmbBrano.Location = New System.Drawing.Point(50, 32)
		Me.cmbBrano.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.cmbBrano.Name = "cmbBrano"
		Me.cmbBrano.Size = New System.Drawing.Size(303, 26)
		Me.cmbBrano.TabIndex = 15
		Me.cmbBrano.ValueMember = "ISRC"
		'
		'BraniBS
		'
		Me.BraniBS.DataMember = "Brani"
		Me.BraniBS.DataSource = Me.DataSet1
		'
		'btnLCopy
		'
		Me.btnLCopy.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnLCopy.Location = New System.Drawing.Point(4, 63)
		Me.btnLCopy.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.btnLCopy.Name = "btnLCopy"
		Me.btnLCopy.Size = New System.Drawing.Size(41, 20)
		Me.btnLCopy.TabIndex = 18
		Me.btnLCopy.Text = "C"
		Me.btnLCopy.UseVisualStyleBackColor = True
		Me.btnLCopy.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
		Me.btnLCopy.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
		'
		'cmbLCopy
		'
		Me.cmbLCopy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.cmbLCopy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
		Me.cmbLCopy.BackColor = System.Drawing.Color.PaleTurquoise
		Me.cmbLCopy.DataSource = Me.LabelCopyBS
		Me.cmbLCopy.DisplayMember = "C"
		Me.cmbLCopy.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmbLCopy.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbLCopy.FormattingEnabled = True
		Me.cmbLCopy.Location = New System.Drawing.Point(50, 60)
		Me.cmbLCopy.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.cmbLCopy.Name = "cmbLCopy"
		Me.cmbLCopy.Size = New System.Drawing.Size(303, 26)
		Me.cmbLCopy.TabIndex = 17
		Me.cmbLCopy.ValueMember = "CodLabelCopy"
		'
		'LabelCopyBS
		'
		Me.LabelCopyBS.DataMember = "LabelCopy"
		Me.LabelCopyBS.DataSource = Me.DataSet1
		'
		'TtCantanti
		'
		Me.TtCantanti.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.TtCantanti.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
		'
		'TtBrani
		'
		Me.TtBrani.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.TtBrani.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
		'
		'TtLCopy
		'
		Me.TtLCopy.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.TtLCopy.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
		'
		'CantantiTA
		'
		Me.CantantiTA.ClearBeforeFill = True
		'
		'BraniTA
		'
		Me.BraniTA.ClearBeforeFill = True
		'
		'LabelCopyTA
		'
		Me.LabelCopyTA.ClearBeforeFill = True
		'
		'btnAnnullaFiltro
		'
		Me.btnAnnullaFiltro.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
		Me.btnAnnullaFiltro.Location = New System.Drawing.Point(358, 6)
		Me.btnAnnullaFiltro.Name = "btnAnnullaFiltro"
		Me.btnAnnullaFiltro.Size = New System.Drawing.Size(31, 77)
		Me.btnAnnullaFiltro.TabIndex = 20
		Me.btnAnnullaFiltro.Text = "A"
		Me.btnAnnullaFiltro.UseVisualStyleBackColor = True
		Me.btnAnnullaFiltro.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
		Me.btnAnnullaFiltro.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
		'
		'TtAnnulla
		'
		Me.TtAnnulla.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.TtAnnulla.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
		'
		'TtSelCantanti
		'
		Me.TtSelCantanti.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.TtSelCantanti.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
		'
		'TtSelBrani
		'
		Me.TtSelBrani.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.TtSelBrani.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
		'
		'TtSelLC
		'
		Me.TtSelLC.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.TtSelLC.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
		'
		'cnt_SelettoreAna
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Silver
		Me.Controls.Add(Me.btnAnnullaFiltro)
		Me.Controls.Add(Me.btnLCopy)
		Me.Controls.Add(Me.cmbLCopy)
		Me.Controls.Add(Me.btnBrano)
		Me.Controls.Add(Me.cmbBrano)
		Me.Controls.Add(Me.btnCantante)
		Me.Controls.Add(Me.cmbCantante)
		Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
		Me.Name = "cnt_SelettoreAna"
		Me.Size = New System.Drawing.Size(395, 91)
		CType(Me.btnCantante, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CantantiBS, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.btnBrano, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BraniBS, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.btnLCopy, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LabelCopyBS, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.btnAnnullaFiltro, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents btnCantante As C1.Win.C1Input.C1Button
	Friend WithEvents cmbCantante As System.Windows.Forms.ComboBox
	Friend WithEvents btnBrano As C1.Win.C1Input.C1Button
	Friend WithEvents cmbBrano As System.Windows.Forms.ComboBox
	Friend WithEvents btnLCopy As C1.Win.C1Input.C1Button
	Friend WithEvents cmbLCopy As System.Windows.Forms.ComboBox
	Friend WithEvents TtCantanti As C1.Win.C1SuperTooltip.C1SuperTooltip
	Friend WithEvents TtBrani As C1.Win.C1SuperTooltip.C1SuperTooltip
	Friend WithEvents TtLCopy As C1.Win.C1SuperTooltip.C1SuperTooltip
	Friend WithEvents CantantiBS As System.Windows.Forms.BindingSource
	Friend WithEvents DataSet1 As Zalsanix.DataSet1
	Friend WithEvents CantantiTA As Zalsanix.DataSet1TableAdapters.CantantiTableAdapter
	Friend WithEvents BraniBS As System.Windows.Forms.BindingSource
	Friend WithEvents BraniTA As Zalsanix.DataSet1TableAdapters.BraniTableAdapter
	Friend WithEvents LabelCopyBS As System.Windows.Forms.BindingSource
	Friend WithEvents LabelCopyTA As Zalsanix.DataSet1TableAdapters.LabelCopyTableAdapter
	Friend WithEvents btnAnnullaFiltro As C1.Win.C1Input.C1Button
	Friend WithEvents TtAnnulla As C1.Win.C1SuperTooltip.C1SuperTooltip
	Friend WithEvents TtSelCantanti As C1.Win.C1SuperTooltip.C1SuperTooltip
	Friend WithEvents TtSelBrani As C1.Win.C1SuperTooltip.C1SuperTooltip
	Friend WithEvents TtSelLC As C1.Win.C1SuperTooltip.C1SuperTooltip

End Class
