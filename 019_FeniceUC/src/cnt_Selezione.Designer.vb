<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnt_Selezione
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdTuttiA = New System.Windows.Forms.Button()
        Me.FrameSel = New System.Windows.Forms.GroupBox()
        Me.txtPerc = New System.Windows.Forms.ComboBox()
        Me.ZAnaDPBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New FeniceUC.DataSet1()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.OrdinPC = New System.Windows.Forms.RadioButton()
        Me.OrdinPA = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.ArchiE = New System.Windows.Forms.RadioButton()
        Me.ArchiP = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.OrdinEC = New System.Windows.Forms.RadioButton()
        Me.OrdinEA = New System.Windows.Forms.RadioButton()
        Me.cmdTuttiP = New System.Windows.Forms.Button()
        Me.cmdTuttiE = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.GAnaErogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GDatabase = New System.Windows.Forms.GroupBox()
        Me.RBCU = New System.Windows.Forms.RadioButton()
        Me.RBTMP = New System.Windows.Forms.RadioButton()
        Me.RBCorrente = New System.Windows.Forms.RadioButton()
        Me.Z_AnaDPTableAdapter = New FeniceUC.DataSet1TableAdapters.Z_AnaDPTableAdapter()
        Me.G_AnaErogTableAdapter = New FeniceUC.DataSet1TableAdapters.G_AnaErogTableAdapter()
        Me.FrameSel.SuspendLayout()
        CType(Me.ZAnaDPBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.GAnaErogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GDatabase.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdTuttiA
        '
        Me.cmdTuttiA.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiA.Location = New System.Drawing.Point(470, 437)
        Me.cmdTuttiA.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTuttiA.Name = "cmdTuttiA"
        Me.cmdTuttiA.Size = New System.Drawing.Size(136, 28)
        Me.cmdTuttiA.TabIndex = 22
        Me.cmdTuttiA.Text = "Annulla selezione"
        Me.cmdTuttiA.UseVisualStyleBackColor = True
        '
        'FrameSel
        '
        Me.FrameSel.Controls.Add(Me.txtPerc)
        Me.FrameSel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameSel.Location = New System.Drawing.Point(18, 422)
        Me.FrameSel.Margin = New System.Windows.Forms.Padding(4)
        Me.FrameSel.Name = "FrameSel"
        Me.FrameSel.Padding = New System.Windows.Forms.Padding(4)
        Me.FrameSel.Size = New System.Drawing.Size(444, 57)
        Me.FrameSel.TabIndex = 21
        Me.FrameSel.TabStop = False
        Me.FrameSel.Text = "Percipiente da ricercare e selezionare"
        Me.FrameSel.Visible = False
        '
        'txtPerc
        '
        Me.txtPerc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtPerc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPerc.DataSource = Me.ZAnaDPBindingSource
        Me.txtPerc.DisplayMember = "C"
        Me.txtPerc.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerc.FormattingEnabled = True
        Me.txtPerc.Location = New System.Drawing.Point(7, 21)
        Me.txtPerc.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPerc.Name = "txtPerc"
        Me.txtPerc.Size = New System.Drawing.Size(429, 26)
        Me.txtPerc.TabIndex = 0
        Me.txtPerc.ValueMember = "CodDipendente"
        '
        'ZAnaDPBindingSource
        '
        Me.ZAnaDPBindingSource.DataMember = "Z_AnaDP"
        Me.ZAnaDPBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.OrdinPC)
        Me.Frame2.Controls.Add(Me.OrdinPA)
        Me.Frame2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.Location = New System.Drawing.Point(316, 309)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(4)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(4)
        Me.Frame2.Size = New System.Drawing.Size(146, 85)
        Me.Frame2.TabIndex = 20
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Ordin. Percipienti"
        '
        'OrdinPC
        '
        Me.OrdinPC.AutoSize = True
        Me.OrdinPC.Checked = True
        Me.OrdinPC.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdinPC.Location = New System.Drawing.Point(7, 52)
        Me.OrdinPC.Margin = New System.Windows.Forms.Padding(4)
        Me.OrdinPC.Name = "OrdinPC"
        Me.OrdinPC.Size = New System.Drawing.Size(92, 22)
        Me.OrdinPC.TabIndex = 1
        Me.OrdinPC.TabStop = True
        Me.OrdinPC.Text = "Per Codice"
        Me.OrdinPC.UseVisualStyleBackColor = True
        '
        'OrdinPA
        '
        Me.OrdinPA.AutoSize = True
        Me.OrdinPA.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdinPA.Location = New System.Drawing.Point(7, 23)
        Me.OrdinPA.Margin = New System.Windows.Forms.Padding(4)
        Me.OrdinPA.Name = "OrdinPA"
        Me.OrdinPA.Size = New System.Drawing.Size(89, 22)
        Me.OrdinPA.TabIndex = 0
        Me.OrdinPA.TabStop = True
        Me.OrdinPA.Text = "Alfabetico"
        Me.OrdinPA.UseVisualStyleBackColor = True
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.ArchiE)
        Me.Frame3.Controls.Add(Me.ArchiP)
        Me.Frame3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.Location = New System.Drawing.Point(171, 309)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(4)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(4)
        Me.Frame3.Size = New System.Drawing.Size(139, 85)
        Me.Frame3.TabIndex = 19
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Tipo Archivi"
        Me.Frame3.Visible = False
        '
        'ArchiE
        '
        Me.ArchiE.AutoSize = True
        Me.ArchiE.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchiE.Location = New System.Drawing.Point(7, 52)
        Me.ArchiE.Margin = New System.Windows.Forms.Padding(4)
        Me.ArchiE.Name = "ArchiE"
        Me.ArchiE.Size = New System.Drawing.Size(85, 22)
        Me.ArchiE.TabIndex = 1
        Me.ArchiE.TabStop = True
        Me.ArchiE.Text = "Elaborato"
        Me.ArchiE.UseVisualStyleBackColor = True
        '
        'ArchiP
        '
        Me.ArchiP.AutoSize = True
        Me.ArchiP.Checked = True
        Me.ArchiP.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchiP.Location = New System.Drawing.Point(7, 23)
        Me.ArchiP.Margin = New System.Windows.Forms.Padding(4)
        Me.ArchiP.Name = "ArchiP"
        Me.ArchiP.Size = New System.Drawing.Size(103, 22)
        Me.ArchiP.TabIndex = 0
        Me.ArchiP.TabStop = True
        Me.ArchiP.Text = "Permanente"
        Me.ArchiP.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.OrdinEC)
        Me.Frame1.Controls.Add(Me.OrdinEA)
        Me.Frame1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.Location = New System.Drawing.Point(18, 309)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(4)
        Me.Frame1.Size = New System.Drawing.Size(139, 85)
        Me.Frame1.TabIndex = 18
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Ordin. Eroganti"
        '
        'OrdinEC
        '
        Me.OrdinEC.AutoSize = True
        Me.OrdinEC.Checked = True
        Me.OrdinEC.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdinEC.Location = New System.Drawing.Point(7, 52)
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
        'cmdTuttiP
        '
        Me.cmdTuttiP.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiP.Location = New System.Drawing.Point(470, 5)
        Me.cmdTuttiP.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTuttiP.Name = "cmdTuttiP"
        Me.cmdTuttiP.Size = New System.Drawing.Size(136, 28)
        Me.cmdTuttiP.TabIndex = 17
        Me.cmdTuttiP.Text = "Tutti i Percipienti"
        Me.cmdTuttiP.UseVisualStyleBackColor = True
        '
        'cmdTuttiE
        '
        Me.cmdTuttiE.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiE.Location = New System.Drawing.Point(150, 5)
        Me.cmdTuttiE.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTuttiE.Name = "cmdTuttiE"
        Me.cmdTuttiE.Size = New System.Drawing.Size(136, 28)
        Me.cmdTuttiE.TabIndex = 16
        Me.cmdTuttiE.Text = "Tutti gli Eroganti"
        Me.cmdTuttiE.UseVisualStyleBackColor = True
        Me.cmdTuttiE.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Location = New System.Drawing.Point(313, 10)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 18)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Selezione Percipienti"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(14, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 18)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Selezione Eroganti"
        '
        'List2
        '
        Me.List2.DataSource = Me.ZAnaDPBindingSource
        Me.List2.DisplayMember = "C"
        Me.List2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List2.FormattingEnabled = True
        Me.List2.ItemHeight = 18
        Me.List2.Location = New System.Drawing.Point(316, 41)
        Me.List2.Margin = New System.Windows.Forms.Padding(4)
        Me.List2.Name = "List2"
        Me.List2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List2.Size = New System.Drawing.Size(288, 256)
        Me.List2.TabIndex = 13
        Me.List2.ValueMember = "CodDipendente"
        '
        'List1
        '
        Me.List1.DataSource = Me.GAnaErogBindingSource
        Me.List1.DisplayMember = "C"
        Me.List1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.FormattingEnabled = True
        Me.List1.ItemHeight = 18
        Me.List1.Location = New System.Drawing.Point(18, 41)
        Me.List1.Margin = New System.Windows.Forms.Padding(4)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(291, 256)
        Me.List1.Sorted = True
        Me.List1.TabIndex = 12
        Me.List1.ValueMember = "CodErogante"
        '
        'GAnaErogBindingSource
        '
        Me.GAnaErogBindingSource.DataMember = "G_AnaErog"
        Me.GAnaErogBindingSource.DataSource = Me.DataSet1
        '
        'GDatabase
        '
        Me.GDatabase.Controls.Add(Me.RBCU)
        Me.GDatabase.Controls.Add(Me.RBTMP)
        Me.GDatabase.Controls.Add(Me.RBCorrente)
        Me.GDatabase.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GDatabase.Location = New System.Drawing.Point(470, 309)
        Me.GDatabase.Margin = New System.Windows.Forms.Padding(4)
        Me.GDatabase.Name = "GDatabase"
        Me.GDatabase.Padding = New System.Windows.Forms.Padding(4)
        Me.GDatabase.Size = New System.Drawing.Size(136, 105)
        Me.GDatabase.TabIndex = 23
        Me.GDatabase.TabStop = False
        Me.GDatabase.Text = "Archivio"
        Me.GDatabase.Visible = False
        '
        'RBCU
        '
        Me.RBCU.AutoSize = True
        Me.RBCU.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBCU.Location = New System.Drawing.Point(8, 77)
        Me.RBCU.Margin = New System.Windows.Forms.Padding(4)
        Me.RBCU.Name = "RBCU"
        Me.RBCU.Size = New System.Drawing.Size(70, 22)
        Me.RBCU.TabIndex = 2
        Me.RBCU.Text = "CU/770"
        Me.RBCU.UseVisualStyleBackColor = True
        '
        'RBTMP
        '
        Me.RBTMP.AutoSize = True
        Me.RBTMP.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTMP.Location = New System.Drawing.Point(7, 50)
        Me.RBTMP.Margin = New System.Windows.Forms.Padding(4)
        Me.RBTMP.Name = "RBTMP"
        Me.RBTMP.Size = New System.Drawing.Size(104, 22)
        Me.RBTMP.TabIndex = 1
        Me.RBTMP.Text = "Temporaneo"
        Me.RBTMP.UseVisualStyleBackColor = True
        '
        'RBCorrente
        '
        Me.RBCorrente.AutoSize = True
        Me.RBCorrente.Checked = True
        Me.RBCorrente.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBCorrente.Location = New System.Drawing.Point(7, 23)
        Me.RBCorrente.Margin = New System.Windows.Forms.Padding(4)
        Me.RBCorrente.Name = "RBCorrente"
        Me.RBCorrente.Size = New System.Drawing.Size(81, 22)
        Me.RBCorrente.TabIndex = 0
        Me.RBCorrente.TabStop = True
        Me.RBCorrente.Text = "Corrente"
        Me.RBCorrente.UseVisualStyleBackColor = True
        '
        'Z_AnaDPTableAdapter
        '
        Me.Z_AnaDPTableAdapter.ClearBeforeFill = True
        '
        'G_AnaErogTableAdapter
        '
        Me.G_AnaErogTableAdapter.ClearBeforeFill = True
        '
        'cnt_Selezione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GDatabase)
        Me.Controls.Add(Me.cmdTuttiA)
        Me.Controls.Add(Me.FrameSel)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdTuttiP)
        Me.Controls.Add(Me.cmdTuttiE)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.List2)
        Me.Controls.Add(Me.List1)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "cnt_Selezione"
        Me.Size = New System.Drawing.Size(621, 486)
        Me.FrameSel.ResumeLayout(False)
        CType(Me.ZAnaDPBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.GAnaErogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GDatabase.ResumeLayout(False)
        Me.GDatabase.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdTuttiA As System.Windows.Forms.Button
    Friend WithEvents FrameSel As System.Windows.Forms.GroupBox
    Friend WithEvents txtPerc As System.Windows.Forms.ComboBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents OrdinPC As System.Windows.Forms.RadioButton
    Friend WithEvents OrdinPA As System.Windows.Forms.RadioButton
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents ArchiE As System.Windows.Forms.RadioButton
    Friend WithEvents ArchiP As System.Windows.Forms.RadioButton
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents OrdinEC As System.Windows.Forms.RadioButton
    Friend WithEvents OrdinEA As System.Windows.Forms.RadioButton
    Friend WithEvents cmdTuttiP As System.Windows.Forms.Button
    Friend WithEvents cmdTuttiE As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents GDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents RBCU As System.Windows.Forms.RadioButton
    Friend WithEvents RBTMP As System.Windows.Forms.RadioButton
    Friend WithEvents RBCorrente As System.Windows.Forms.RadioButton
    Friend WithEvents ZAnaDPBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As FeniceUC.DataSet1
    Friend WithEvents GAnaErogBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Z_AnaDPTableAdapter As FeniceUC.DataSet1TableAdapters.Z_AnaDPTableAdapter
    Friend WithEvents G_AnaErogTableAdapter As FeniceUC.DataSet1TableAdapters.G_AnaErogTableAdapter

End Class
