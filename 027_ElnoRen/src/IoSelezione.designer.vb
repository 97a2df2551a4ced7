<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IoSelezione
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.List0 = New System.Windows.Forms.ListBox
        Me.GAnaErogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New ElnoRen.DataSet2
        Me.List1 = New System.Windows.Forms.ListBox
        Me.ZAnaDPBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Z_AnaDPTableAdapter = New ElnoRen.DataSet2TableAdapters.Z_AnaDPTableAdapter
        Me.G_AnaErogTableAdapter = New ElnoRen.DataSet2TableAdapters.G_AnaErogTableAdapter
        Me.frOrdinErog = New System.Windows.Forms.GroupBox
        Me.OrdiECod = New System.Windows.Forms.RadioButton
        Me.OrdiEAlf = New System.Windows.Forms.RadioButton
        Me.frOrdinPerc = New System.Windows.Forms.GroupBox
        Me.OrdiPCF = New System.Windows.Forms.RadioButton
        Me.OrdiPCod = New System.Windows.Forms.RadioButton
        Me.OrdiPAlf = New System.Windows.Forms.RadioButton
        Me.frTipoArchivi = New System.Windows.Forms.GroupBox
        Me.TipoArchElab = New System.Windows.Forms.RadioButton
        Me.TipoArchPerm = New System.Windows.Forms.RadioButton
        Me.btnTuttiE = New System.Windows.Forms.Button
        Me.btnNessunoE = New System.Windows.Forms.Button
        Me.btnNessunoP = New System.Windows.Forms.Button
        Me.btnTuttiP = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTuttiPerc = New System.Windows.Forms.Label
        Me.FrameSel = New System.Windows.Forms.GroupBox
        Me.txtPerc = New System.Windows.Forms.ComboBox
        Me.chkNascondiCessati = New System.Windows.Forms.CheckBox
        Me.chkSoloCessati = New System.Windows.Forms.CheckBox
        Me.lblQuantiP = New System.Windows.Forms.Label
        Me.lblQuantiE = New System.Windows.Forms.Label
        Me.FrameSelErog = New System.Windows.Forms.GroupBox
        Me.txtErog = New System.Windows.Forms.ComboBox
        CType(Me.GAnaErogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZAnaDPBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frOrdinErog.SuspendLayout()
        Me.frOrdinPerc.SuspendLayout()
        Me.frTipoArchivi.SuspendLayout()
        Me.FrameSel.SuspendLayout()
        Me.FrameSelErog.SuspendLayout()
        Me.SuspendLayout()
        '
        'List0
        '
        Me.List0.DataSource = Me.GAnaErogBindingSource
        Me.List0.DisplayMember = "CoNo"
        Me.List0.FormattingEnabled = True
        Me.List0.HorizontalScrollbar = True
        Me.List0.ItemHeight = 15
        Me.List0.Location = New System.Drawing.Point(3, 38)
        Me.List0.Name = "List0"
        Me.List0.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List0.Size = New System.Drawing.Size(248, 199)
        Me.List0.TabIndex = 0
        Me.List0.ValueMember = "CodErogante"
        '
        'GAnaErogBindingSource
        '
        Me.GAnaErogBindingSource.DataMember = "G_AnaErog"
        Me.GAnaErogBindingSource.DataSource = Me.DataSet2
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'List1
        '
        Me.List1.DataSource = Me.ZAnaDPBindingSource
        Me.List1.DisplayMember = "cono"
        Me.List1.FormattingEnabled = True
        Me.List1.HorizontalScrollbar = True
        Me.List1.ItemHeight = 15
        Me.List1.Location = New System.Drawing.Point(257, 38)
        Me.List1.Name = "List1"
        Me.List1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List1.Size = New System.Drawing.Size(248, 199)
        Me.List1.TabIndex = 1
        Me.List1.ValueMember = "CodDipendente"
        '
        'ZAnaDPBindingSource
        '
        Me.ZAnaDPBindingSource.DataMember = "Z_AnaDP"
        Me.ZAnaDPBindingSource.DataSource = Me.DataSet2
        '
        'Z_AnaDPTableAdapter
        '
        Me.Z_AnaDPTableAdapter.ClearBeforeFill = True
        '
        'G_AnaErogTableAdapter
        '
        Me.G_AnaErogTableAdapter.ClearBeforeFill = True
        '
        'frOrdinErog
        '
        Me.frOrdinErog.Controls.Add(Me.OrdiECod)
        Me.frOrdinErog.Controls.Add(Me.OrdiEAlf)
        Me.frOrdinErog.Location = New System.Drawing.Point(3, 257)
        Me.frOrdinErog.Name = "frOrdinErog"
        Me.frOrdinErog.Size = New System.Drawing.Size(121, 76)
        Me.frOrdinErog.TabIndex = 2
        Me.frOrdinErog.TabStop = False
        Me.frOrdinErog.Text = "Ordinam. Eroganti"
        '
        'OrdiECod
        '
        Me.OrdiECod.AutoSize = True
        Me.OrdiECod.Checked = True
        Me.OrdiECod.Location = New System.Drawing.Point(7, 42)
        Me.OrdiECod.Name = "OrdiECod"
        Me.OrdiECod.Size = New System.Drawing.Size(86, 19)
        Me.OrdiECod.TabIndex = 1
        Me.OrdiECod.TabStop = True
        Me.OrdiECod.Text = "Per Codice"
        Me.OrdiECod.UseVisualStyleBackColor = True
        '
        'OrdiEAlf
        '
        Me.OrdiEAlf.AutoSize = True
        Me.OrdiEAlf.Location = New System.Drawing.Point(7, 17)
        Me.OrdiEAlf.Name = "OrdiEAlf"
        Me.OrdiEAlf.Size = New System.Drawing.Size(78, 19)
        Me.OrdiEAlf.TabIndex = 0
        Me.OrdiEAlf.Text = "Alfabetico"
        Me.OrdiEAlf.UseVisualStyleBackColor = True
        '
        'frOrdinPerc
        '
        Me.frOrdinPerc.Controls.Add(Me.OrdiPCF)
        Me.frOrdinPerc.Controls.Add(Me.OrdiPCod)
        Me.frOrdinPerc.Controls.Add(Me.OrdiPAlf)
        Me.frOrdinPerc.Location = New System.Drawing.Point(257, 257)
        Me.frOrdinPerc.Name = "frOrdinPerc"
        Me.frOrdinPerc.Size = New System.Drawing.Size(121, 76)
        Me.frOrdinPerc.TabIndex = 3
        Me.frOrdinPerc.TabStop = False
        Me.frOrdinPerc.Text = "Ordinam. Percip."
        '
        'OrdiPCF
        '
        Me.OrdiPCF.AutoSize = True
        Me.OrdiPCF.Location = New System.Drawing.Point(7, 54)
        Me.OrdiPCF.Name = "OrdiPCF"
        Me.OrdiPCF.Size = New System.Drawing.Size(69, 19)
        Me.OrdiPCF.TabIndex = 2
        Me.OrdiPCF.Text = "Per C.F."
        Me.OrdiPCF.UseVisualStyleBackColor = True
        '
        'OrdiPCod
        '
        Me.OrdiPCod.AutoSize = True
        Me.OrdiPCod.Checked = True
        Me.OrdiPCod.Location = New System.Drawing.Point(7, 35)
        Me.OrdiPCod.Name = "OrdiPCod"
        Me.OrdiPCod.Size = New System.Drawing.Size(86, 19)
        Me.OrdiPCod.TabIndex = 1
        Me.OrdiPCod.TabStop = True
        Me.OrdiPCod.Text = "Per Codice"
        Me.OrdiPCod.UseVisualStyleBackColor = True
        '
        'OrdiPAlf
        '
        Me.OrdiPAlf.AutoSize = True
        Me.OrdiPAlf.Location = New System.Drawing.Point(7, 17)
        Me.OrdiPAlf.Name = "OrdiPAlf"
        Me.OrdiPAlf.Size = New System.Drawing.Size(78, 19)
        Me.OrdiPAlf.TabIndex = 0
        Me.OrdiPAlf.Text = "Alfabetico"
        Me.OrdiPAlf.UseVisualStyleBackColor = True
        '
        'frTipoArchivi
        '
        Me.frTipoArchivi.Controls.Add(Me.TipoArchElab)
        Me.frTipoArchivi.Controls.Add(Me.TipoArchPerm)
        Me.frTipoArchivi.Location = New System.Drawing.Point(130, 257)
        Me.frTipoArchivi.Name = "frTipoArchivi"
        Me.frTipoArchivi.Size = New System.Drawing.Size(121, 76)
        Me.frTipoArchivi.TabIndex = 4
        Me.frTipoArchivi.TabStop = False
        Me.frTipoArchivi.Text = "Tipo Archivi"
        '
        'TipoArchElab
        '
        Me.TipoArchElab.AutoSize = True
        Me.TipoArchElab.Checked = True
        Me.TipoArchElab.Location = New System.Drawing.Point(6, 42)
        Me.TipoArchElab.Name = "TipoArchElab"
        Me.TipoArchElab.Size = New System.Drawing.Size(78, 19)
        Me.TipoArchElab.TabIndex = 1
        Me.TipoArchElab.TabStop = True
        Me.TipoArchElab.Text = "Elaborato"
        Me.TipoArchElab.UseVisualStyleBackColor = True
        '
        'TipoArchPerm
        '
        Me.TipoArchPerm.AutoSize = True
        Me.TipoArchPerm.Location = New System.Drawing.Point(6, 17)
        Me.TipoArchPerm.Name = "TipoArchPerm"
        Me.TipoArchPerm.Size = New System.Drawing.Size(93, 19)
        Me.TipoArchPerm.TabIndex = 0
        Me.TipoArchPerm.Text = "Permanente"
        Me.TipoArchPerm.UseVisualStyleBackColor = True
        '
        'btnTuttiE
        '
        Me.btnTuttiE.Location = New System.Drawing.Point(109, 9)
        Me.btnTuttiE.Name = "btnTuttiE"
        Me.btnTuttiE.Size = New System.Drawing.Size(68, 23)
        Me.btnTuttiE.TabIndex = 5
        Me.btnTuttiE.Text = "Tutti"
        Me.btnTuttiE.UseVisualStyleBackColor = True
        '
        'btnNessunoE
        '
        Me.btnNessunoE.Location = New System.Drawing.Point(183, 9)
        Me.btnNessunoE.Name = "btnNessunoE"
        Me.btnNessunoE.Size = New System.Drawing.Size(68, 23)
        Me.btnNessunoE.TabIndex = 6
        Me.btnNessunoE.Text = "Nessuno"
        Me.btnNessunoE.UseVisualStyleBackColor = True
        '
        'btnNessunoP
        '
        Me.btnNessunoP.Location = New System.Drawing.Point(437, 9)
        Me.btnNessunoP.Name = "btnNessunoP"
        Me.btnNessunoP.Size = New System.Drawing.Size(68, 23)
        Me.btnNessunoP.TabIndex = 8
        Me.btnNessunoP.Text = "Nessuno"
        Me.btnNessunoP.UseVisualStyleBackColor = True
        '
        'btnTuttiP
        '
        Me.btnTuttiP.Location = New System.Drawing.Point(363, 9)
        Me.btnTuttiP.Name = "btnTuttiP"
        Me.btnTuttiP.Size = New System.Drawing.Size(68, 23)
        Me.btnTuttiP.TabIndex = 7
        Me.btnTuttiP.Text = "Tutti"
        Me.btnTuttiP.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 14)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Selezione Eroganti"
        '
        'lblTuttiPerc
        '
        Me.lblTuttiPerc.AutoSize = True
        Me.lblTuttiPerc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTuttiPerc.Location = New System.Drawing.Point(257, 17)
        Me.lblTuttiPerc.Name = "lblTuttiPerc"
        Me.lblTuttiPerc.Size = New System.Drawing.Size(90, 14)
        Me.lblTuttiPerc.TabIndex = 10
        Me.lblTuttiPerc.Text = "Selezione Percip."
        '
        'FrameSel
        '
        Me.FrameSel.Controls.Add(Me.txtPerc)
        Me.FrameSel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameSel.Location = New System.Drawing.Point(0, 393)
        Me.FrameSel.Name = "FrameSel"
        Me.FrameSel.Size = New System.Drawing.Size(347, 54)
        Me.FrameSel.TabIndex = 11
        Me.FrameSel.TabStop = False
        Me.FrameSel.Text = "Percipiente da ricercare e selezionare"
        '
        'txtPerc
        '
        Me.txtPerc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPerc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPerc.DataSource = Me.ZAnaDPBindingSource
        Me.txtPerc.DisplayMember = "Cono"
        Me.txtPerc.FormattingEnabled = True
        Me.txtPerc.Location = New System.Drawing.Point(7, 22)
        Me.txtPerc.Name = "txtPerc"
        Me.txtPerc.Size = New System.Drawing.Size(331, 22)
        Me.txtPerc.TabIndex = 0
        Me.txtPerc.ValueMember = "CodDipendente"
        '
        'chkNascondiCessati
        '
        Me.chkNascondiCessati.AutoSize = True
        Me.chkNascondiCessati.Location = New System.Drawing.Point(383, 238)
        Me.chkNascondiCessati.Name = "chkNascondiCessati"
        Me.chkNascondiCessati.Size = New System.Drawing.Size(122, 19)
        Me.chkNascondiCessati.TabIndex = 12
        Me.chkNascondiCessati.Text = "Nascondi cessati"
        Me.chkNascondiCessati.UseVisualStyleBackColor = True
        '
        'chkSoloCessati
        '
        Me.chkSoloCessati.AutoSize = True
        Me.chkSoloCessati.Location = New System.Drawing.Point(383, 254)
        Me.chkSoloCessati.Name = "chkSoloCessati"
        Me.chkSoloCessati.Size = New System.Drawing.Size(133, 19)
        Me.chkSoloCessati.TabIndex = 13
        Me.chkSoloCessati.Text = "Mostra solo cessati"
        Me.chkSoloCessati.UseVisualStyleBackColor = True
        '
        'lblQuantiP
        '
        Me.lblQuantiP.AutoSize = True
        Me.lblQuantiP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantiP.Location = New System.Drawing.Point(257, 240)
        Me.lblQuantiP.Name = "lblQuantiP"
        Me.lblQuantiP.Size = New System.Drawing.Size(42, 14)
        Me.lblQuantiP.TabIndex = 14
        Me.lblQuantiP.Text = "N. Perc"
        '
        'lblQuantiE
        '
        Me.lblQuantiE.AutoSize = True
        Me.lblQuantiE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantiE.Location = New System.Drawing.Point(3, 240)
        Me.lblQuantiE.Name = "lblQuantiE"
        Me.lblQuantiE.Size = New System.Drawing.Size(42, 14)
        Me.lblQuantiE.TabIndex = 15
        Me.lblQuantiE.Text = "N. Erog"
        '
        'FrameSelErog
        '
        Me.FrameSelErog.Controls.Add(Me.txtErog)
        Me.FrameSelErog.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameSelErog.Location = New System.Drawing.Point(0, 339)
        Me.FrameSelErog.Name = "FrameSelErog"
        Me.FrameSelErog.Size = New System.Drawing.Size(347, 54)
        Me.FrameSelErog.TabIndex = 16
        Me.FrameSelErog.TabStop = False
        Me.FrameSelErog.Text = "Erogante da ricercare e selezionare"
        '
        'txtErog
        '
        Me.txtErog.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtErog.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtErog.DataSource = Me.GAnaErogBindingSource
        Me.txtErog.DisplayMember = "Cono"
        Me.txtErog.FormattingEnabled = True
        Me.txtErog.Location = New System.Drawing.Point(7, 22)
        Me.txtErog.Name = "txtErog"
        Me.txtErog.Size = New System.Drawing.Size(331, 22)
        Me.txtErog.TabIndex = 0
        Me.txtErog.ValueMember = "CodErogante"
        '
        'IoSelezione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.FrameSelErog)
        Me.Controls.Add(Me.lblQuantiE)
        Me.Controls.Add(Me.lblQuantiP)
        Me.Controls.Add(Me.chkSoloCessati)
        Me.Controls.Add(Me.chkNascondiCessati)
        Me.Controls.Add(Me.FrameSel)
        Me.Controls.Add(Me.lblTuttiPerc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnNessunoP)
        Me.Controls.Add(Me.btnTuttiP)
        Me.Controls.Add(Me.btnNessunoE)
        Me.Controls.Add(Me.btnTuttiE)
        Me.Controls.Add(Me.frTipoArchivi)
        Me.Controls.Add(Me.frOrdinPerc)
        Me.Controls.Add(Me.frOrdinErog)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.List0)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "IoSelezione"
        Me.Size = New System.Drawing.Size(520, 450)
        CType(Me.GAnaErogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZAnaDPBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frOrdinErog.ResumeLayout(False)
        Me.frOrdinErog.PerformLayout()
        Me.frOrdinPerc.ResumeLayout(False)
        Me.frOrdinPerc.PerformLayout()
        Me.frTipoArchivi.ResumeLayout(False)
        Me.frTipoArchivi.PerformLayout()
        Me.FrameSel.ResumeLayout(False)
        Me.FrameSelErog.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents List0 As System.Windows.Forms.ListBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents ZAnaDPBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet2 As ElnoRen.DataSet2
    Friend WithEvents Z_AnaDPTableAdapter As ElnoRen.DataSet2TableAdapters.Z_AnaDPTableAdapter
    Friend WithEvents GAnaErogBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents G_AnaErogTableAdapter As ElnoRen.DataSet2TableAdapters.G_AnaErogTableAdapter
    Friend WithEvents frOrdinErog As System.Windows.Forms.GroupBox
    Friend WithEvents OrdiECod As System.Windows.Forms.RadioButton
    Friend WithEvents OrdiEAlf As System.Windows.Forms.RadioButton
    Friend WithEvents frOrdinPerc As System.Windows.Forms.GroupBox
    Friend WithEvents OrdiPCod As System.Windows.Forms.RadioButton
    Friend WithEvents OrdiPAlf As System.Windows.Forms.RadioButton
    Friend WithEvents frTipoArchivi As System.Windows.Forms.GroupBox
    Friend WithEvents TipoArchElab As System.Windows.Forms.RadioButton
    Friend WithEvents TipoArchPerm As System.Windows.Forms.RadioButton
    Friend WithEvents btnTuttiE As System.Windows.Forms.Button
    Friend WithEvents btnNessunoE As System.Windows.Forms.Button
    Friend WithEvents btnNessunoP As System.Windows.Forms.Button
    Friend WithEvents btnTuttiP As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTuttiPerc As System.Windows.Forms.Label
    Friend WithEvents FrameSel As System.Windows.Forms.GroupBox
    Friend WithEvents txtPerc As System.Windows.Forms.ComboBox
    Friend WithEvents chkNascondiCessati As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoloCessati As System.Windows.Forms.CheckBox
    Friend WithEvents lblQuantiP As System.Windows.Forms.Label
    Friend WithEvents lblQuantiE As System.Windows.Forms.Label
    Friend WithEvents OrdiPCF As System.Windows.Forms.RadioButton
    Friend WithEvents FrameSelErog As System.Windows.Forms.GroupBox
    Friend WithEvents txtErog As System.Windows.Forms.ComboBox

End Class
