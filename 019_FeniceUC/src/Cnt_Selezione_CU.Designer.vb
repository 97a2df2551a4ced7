<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnt_Selezione_CU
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
        Me.components = New System.ComponentModel.Container()
        Me.cmdTuttiP = New System.Windows.Forms.Button()
        Me.cmdTuttiE = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.MODCUBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New FeniceUC.DataSet1()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.GAnaErogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmdTuttiA = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.List3 = New System.Windows.Forms.ListBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.OrdinEC = New System.Windows.Forms.RadioButton()
        Me.OrdinEA = New System.Windows.Forms.RadioButton()
        Me.FrameSel = New System.Windows.Forms.GroupBox()
        Me.txtPerc = New System.Windows.Forms.ComboBox()
        Me.FrameSelAutonomo = New System.Windows.Forms.GroupBox()
        Me.txtAutonomo = New System.Windows.Forms.ComboBox()
        Me.G_AnaErogTableAdapter = New FeniceUC.DataSet1TableAdapters.G_AnaErogTableAdapter()
        Me.lblQuanti = New System.Windows.Forms.Label()
        Me.chkCessati = New System.Windows.Forms.CheckBox()
        Me.lblQuantiE = New System.Windows.Forms.Label()
        Me.lblQuantiC = New System.Windows.Forms.Label()
        Me.MOD_CUTableAdapter = New FeniceUC.DataSet1TableAdapters.MOD_CUTableAdapter()
        Me.MODCUCertBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MOD_CU_CertTableAdapter = New FeniceUC.DataSet1TableAdapters.MOD_CU_CertTableAdapter()
        CType(Me.MODCUBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GAnaErogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.FrameSel.SuspendLayout()
        Me.FrameSelAutonomo.SuspendLayout()
        CType(Me.MODCUCertBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdTuttiP
        '
        Me.cmdTuttiP.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiP.Location = New System.Drawing.Point(456, 5)
        Me.cmdTuttiP.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTuttiP.Name = "cmdTuttiP"
        Me.cmdTuttiP.Size = New System.Drawing.Size(136, 28)
        Me.cmdTuttiP.TabIndex = 23
        Me.cmdTuttiP.Text = "Tutti i Percipienti"
        Me.cmdTuttiP.UseVisualStyleBackColor = True
        '
        'cmdTuttiE
        '
        Me.cmdTuttiE.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiE.Location = New System.Drawing.Point(136, 5)
        Me.cmdTuttiE.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTuttiE.Name = "cmdTuttiE"
        Me.cmdTuttiE.Size = New System.Drawing.Size(136, 28)
        Me.cmdTuttiE.TabIndex = 22
        Me.cmdTuttiE.Text = "Tutti gli Eroganti"
        Me.cmdTuttiE.UseVisualStyleBackColor = True
        Me.cmdTuttiE.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Location = New System.Drawing.Point(299, 10)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 18)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Selezione Percipienti"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(0, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 18)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Selezione Eroganti"
        '
        'List2
        '
        Me.List2.DataSource = Me.MODCUBindingSource
        Me.List2.DisplayMember = "C"
        Me.List2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List2.FormattingEnabled = True
        Me.List2.ItemHeight = 18
        Me.List2.Location = New System.Drawing.Point(302, 41)
        Me.List2.Margin = New System.Windows.Forms.Padding(4)
        Me.List2.Name = "List2"
        Me.List2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List2.Size = New System.Drawing.Size(288, 256)
        Me.List2.TabIndex = 19
        Me.List2.ValueMember = "CodFisc"
        '
        'MODCUBindingSource
        '
        Me.MODCUBindingSource.DataMember = "MOD_CU"
        Me.MODCUBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'List1
        '
        Me.List1.DataSource = Me.GAnaErogBindingSource
        Me.List1.DisplayMember = "C"
        Me.List1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.FormattingEnabled = True
        Me.List1.ItemHeight = 18
        Me.List1.Location = New System.Drawing.Point(4, 41)
        Me.List1.Margin = New System.Windows.Forms.Padding(4)
        Me.List1.Name = "List1"
        Me.List1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List1.Size = New System.Drawing.Size(291, 256)
        Me.List1.Sorted = True
        Me.List1.TabIndex = 18
        Me.List1.ValueMember = "CodErogante"
        '
        'GAnaErogBindingSource
        '
        Me.GAnaErogBindingSource.DataMember = "G_AnaErog"
        Me.GAnaErogBindingSource.DataSource = Me.DataSet1
        '
        'cmdTuttiA
        '
        Me.cmdTuttiA.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiA.Location = New System.Drawing.Point(752, 5)
        Me.cmdTuttiA.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTuttiA.Name = "cmdTuttiA"
        Me.cmdTuttiA.Size = New System.Drawing.Size(136, 28)
        Me.cmdTuttiA.TabIndex = 26
        Me.cmdTuttiA.Text = "Tutti i Percipienti"
        Me.cmdTuttiA.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Location = New System.Drawing.Point(595, 10)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 18)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Selezione Autonomi"
        '
        'List3
        '
        Me.List3.DataSource = Me.MODCUCertBindingSource
        Me.List3.DisplayMember = "C"
        Me.List3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List3.FormattingEnabled = True
        Me.List3.ItemHeight = 18
        Me.List3.Location = New System.Drawing.Point(598, 41)
        Me.List3.Margin = New System.Windows.Forms.Padding(4)
        Me.List3.Name = "List3"
        Me.List3.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List3.Size = New System.Drawing.Size(288, 256)
        Me.List3.TabIndex = 24
        Me.List3.ValueMember = "CodFisc"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.OrdinEC)
        Me.Frame1.Controls.Add(Me.OrdinEA)
        Me.Frame1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.Location = New System.Drawing.Point(3, 328)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(4)
        Me.Frame1.Size = New System.Drawing.Size(139, 73)
        Me.Frame1.TabIndex = 27
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Ordin. Eroganti"
        '
        'OrdinEC
        '
        Me.OrdinEC.AutoSize = True
        Me.OrdinEC.Checked = True
        Me.OrdinEC.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdinEC.Location = New System.Drawing.Point(7, 43)
        Me.OrdinEC.Margin = New System.Windows.Forms.Padding(4)
        Me.OrdinEC.Name = "OrdinEC"
        Me.OrdinEC.Size = New System.Drawing.Size(92, 22)
        Me.OrdinEC.TabIndex = 1
        Me.OrdinEC.TabStop = True
        Me.OrdinEC.Text = "Per Codice"
        Me.OrdinEC.UseVisualStyleBackColor = True
        '
        'OrdinEA
        '
        Me.OrdinEA.AutoSize = True
        Me.OrdinEA.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdinEA.Location = New System.Drawing.Point(7, 23)
        Me.OrdinEA.Margin = New System.Windows.Forms.Padding(4)
        Me.OrdinEA.Name = "OrdinEA"
        Me.OrdinEA.Size = New System.Drawing.Size(89, 22)
        Me.OrdinEA.TabIndex = 0
        Me.OrdinEA.Text = "Alfabetico"
        Me.OrdinEA.UseVisualStyleBackColor = True
        '
        'FrameSel
        '
        Me.FrameSel.Controls.Add(Me.txtPerc)
        Me.FrameSel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameSel.Location = New System.Drawing.Point(300, 333)
        Me.FrameSel.Margin = New System.Windows.Forms.Padding(4)
        Me.FrameSel.Name = "FrameSel"
        Me.FrameSel.Padding = New System.Windows.Forms.Padding(4)
        Me.FrameSel.Size = New System.Drawing.Size(290, 57)
        Me.FrameSel.TabIndex = 28
        Me.FrameSel.TabStop = False
        Me.FrameSel.Text = "Percipiente da ricercare e selezionare"
        Me.FrameSel.Visible = False
        '
        'txtPerc
        '
        Me.txtPerc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtPerc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPerc.DataSource = Me.MODCUBindingSource
        Me.txtPerc.DisplayMember = "Valore"
        Me.txtPerc.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerc.FormattingEnabled = True
        Me.txtPerc.Location = New System.Drawing.Point(7, 21)
        Me.txtPerc.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPerc.Name = "txtPerc"
        Me.txtPerc.Size = New System.Drawing.Size(275, 26)
        Me.txtPerc.TabIndex = 0
        Me.txtPerc.ValueMember = "CodFisc"
        '
        'FrameSelAutonomo
        '
        Me.FrameSelAutonomo.Controls.Add(Me.txtAutonomo)
        Me.FrameSelAutonomo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameSelAutonomo.Location = New System.Drawing.Point(596, 333)
        Me.FrameSelAutonomo.Margin = New System.Windows.Forms.Padding(4)
        Me.FrameSelAutonomo.Name = "FrameSelAutonomo"
        Me.FrameSelAutonomo.Padding = New System.Windows.Forms.Padding(4)
        Me.FrameSelAutonomo.Size = New System.Drawing.Size(290, 57)
        Me.FrameSelAutonomo.TabIndex = 29
        Me.FrameSelAutonomo.TabStop = False
        Me.FrameSelAutonomo.Text = "Autonomo da ricercare e selezionare"
        Me.FrameSelAutonomo.Visible = False
        '
        'txtAutonomo
        '
        Me.txtAutonomo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtAutonomo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtAutonomo.DataSource = Me.MODCUCertBindingSource
        Me.txtAutonomo.DisplayMember = "Valore"
        Me.txtAutonomo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAutonomo.FormattingEnabled = True
        Me.txtAutonomo.Location = New System.Drawing.Point(7, 21)
        Me.txtAutonomo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAutonomo.Name = "txtAutonomo"
        Me.txtAutonomo.Size = New System.Drawing.Size(275, 26)
        Me.txtAutonomo.TabIndex = 0
        Me.txtAutonomo.ValueMember = "CodFisc"
        '
        'G_AnaErogTableAdapter
        '
        Me.G_AnaErogTableAdapter.ClearBeforeFill = True
        '
        'lblQuanti
        '
        Me.lblQuanti.AutoSize = True
        Me.lblQuanti.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuanti.Location = New System.Drawing.Point(299, 301)
        Me.lblQuanti.Name = "lblQuanti"
        Me.lblQuanti.Size = New System.Drawing.Size(49, 18)
        Me.lblQuanti.TabIndex = 30
        Me.lblQuanti.Text = "Quanti"
        '
        'chkCessati
        '
        Me.chkCessati.AutoSize = True
        Me.chkCessati.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCessati.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCessati.Location = New System.Drawing.Point(462, 304)
        Me.chkCessati.Name = "chkCessati"
        Me.chkCessati.Size = New System.Drawing.Size(128, 22)
        Me.chkCessati.TabIndex = 31
        Me.chkCessati.Text = "Nascondi cessati"
        Me.chkCessati.UseVisualStyleBackColor = True
        '
        'lblQuantiE
        '
        Me.lblQuantiE.AutoSize = True
        Me.lblQuantiE.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantiE.Location = New System.Drawing.Point(3, 301)
        Me.lblQuantiE.Name = "lblQuantiE"
        Me.lblQuantiE.Size = New System.Drawing.Size(49, 18)
        Me.lblQuantiE.TabIndex = 32
        Me.lblQuantiE.Text = "Quanti"
        '
        'lblQuantiC
        '
        Me.lblQuantiC.AutoSize = True
        Me.lblQuantiC.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantiC.Location = New System.Drawing.Point(600, 301)
        Me.lblQuantiC.Name = "lblQuantiC"
        Me.lblQuantiC.Size = New System.Drawing.Size(49, 18)
        Me.lblQuantiC.TabIndex = 33
        Me.lblQuantiC.Text = "Quanti"
        '
        'MOD_CUTableAdapter
        '
        Me.MOD_CUTableAdapter.ClearBeforeFill = True
        '
        'MODCUCertBindingSource
        '
        Me.MODCUCertBindingSource.DataMember = "MOD_CU_Cert"
        Me.MODCUCertBindingSource.DataSource = Me.DataSet1
        '
        'MOD_CU_CertTableAdapter
        '
        Me.MOD_CU_CertTableAdapter.ClearBeforeFill = True
        '
        'cnt_Selezione_CU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblQuantiC)
        Me.Controls.Add(Me.lblQuantiE)
        Me.Controls.Add(Me.chkCessati)
        Me.Controls.Add(Me.lblQuanti)
        Me.Controls.Add(Me.FrameSelAutonomo)
        Me.Controls.Add(Me.FrameSel)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdTuttiA)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.List3)
        Me.Controls.Add(Me.cmdTuttiP)
        Me.Controls.Add(Me.cmdTuttiE)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.List2)
        Me.Controls.Add(Me.List1)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "cnt_Selezione_CU"
        Me.Size = New System.Drawing.Size(893, 422)
        CType(Me.MODCUBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GAnaErogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.FrameSel.ResumeLayout(False)
        Me.FrameSelAutonomo.ResumeLayout(False)
        CType(Me.MODCUCertBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdTuttiP As System.Windows.Forms.Button
    Friend WithEvents cmdTuttiE As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdTuttiA As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents List3 As System.Windows.Forms.ListBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents OrdinEC As System.Windows.Forms.RadioButton
    Friend WithEvents OrdinEA As System.Windows.Forms.RadioButton
    Friend WithEvents FrameSel As System.Windows.Forms.GroupBox
    Friend WithEvents txtPerc As System.Windows.Forms.ComboBox
    Friend WithEvents FrameSelAutonomo As System.Windows.Forms.GroupBox
    Friend WithEvents txtAutonomo As System.Windows.Forms.ComboBox
    Friend WithEvents GAnaErogBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As FeniceUC.DataSet1
    Friend WithEvents G_AnaErogTableAdapter As FeniceUC.DataSet1TableAdapters.G_AnaErogTableAdapter
    Friend WithEvents lblQuanti As System.Windows.Forms.Label
    Friend WithEvents chkCessati As System.Windows.Forms.CheckBox
    Friend WithEvents lblQuantiE As System.Windows.Forms.Label
    Friend WithEvents lblQuantiC As System.Windows.Forms.Label
    Friend WithEvents MODCUBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MOD_CUTableAdapter As FeniceUC.DataSet1TableAdapters.MOD_CUTableAdapter
    Friend WithEvents MODCUCertBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MOD_CU_CertTableAdapter As FeniceUC.DataSet1TableAdapters.MOD_CU_CertTableAdapter

End Class
