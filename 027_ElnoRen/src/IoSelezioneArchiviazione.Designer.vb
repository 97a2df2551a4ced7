<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IoSelezioneArchiviazione
    Inherits System.Windows.Forms.UserControl


    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdTuttiE = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdTuttiP = New System.Windows.Forms.Button
        Me.FrameSel = New System.Windows.Forms.GroupBox
        Me.txtPerc = New System.Windows.Forms.ComboBox
        Me.DArchiviazionePBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New ElnoRen.DataSet2
        Me.List1 = New System.Windows.Forms.ListBox
        Me.DArchiviazioneBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.List2 = New System.Windows.Forms.ListBox
        Me.D_ArchiviazioneTableAdapter = New ElnoRen.DataSet2TableAdapters.D_ArchiviazioneTableAdapter
        Me.D_ArchiviazionePTableAdapter = New ElnoRen.DataSet2TableAdapters.D_ArchiviazionePTableAdapter
        Me.cmdTuttiA = New System.Windows.Forms.Button
        Me.FrameSel.SuspendLayout()
        CType(Me.DArchiviazionePBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DArchiviazioneBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Selezione Eroganti"
        '
        'cmdTuttiE
        '
        Me.cmdTuttiE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiE.Location = New System.Drawing.Point(125, 4)
        Me.cmdTuttiE.Name = "cmdTuttiE"
        Me.cmdTuttiE.Size = New System.Drawing.Size(107, 28)
        Me.cmdTuttiE.TabIndex = 4
        Me.cmdTuttiE.Text = "Tutti gli Eroganti"
        Me.cmdTuttiE.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(235, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 14)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Selezione Percipienti"
        '
        'cmdTuttiP
        '
        Me.cmdTuttiP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiP.Location = New System.Drawing.Point(360, 4)
        Me.cmdTuttiP.Name = "cmdTuttiP"
        Me.cmdTuttiP.Size = New System.Drawing.Size(107, 28)
        Me.cmdTuttiP.TabIndex = 6
        Me.cmdTuttiP.Text = "Tutti i Percipienti"
        Me.cmdTuttiP.UseVisualStyleBackColor = True
        '
        'FrameSel
        '
        Me.FrameSel.Controls.Add(Me.txtPerc)
        Me.FrameSel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameSel.Location = New System.Drawing.Point(3, 300)
        Me.FrameSel.Name = "FrameSel"
        Me.FrameSel.Size = New System.Drawing.Size(347, 54)
        Me.FrameSel.TabIndex = 7
        Me.FrameSel.TabStop = False
        Me.FrameSel.Text = "Percipiente da ricercare e selezionare"
        '
        'txtPerc
        '
        Me.txtPerc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPerc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPerc.DataSource = Me.DArchiviazionePBindingSource
        Me.txtPerc.DisplayMember = "Cono"
        Me.txtPerc.FormattingEnabled = True
        Me.txtPerc.Location = New System.Drawing.Point(7, 22)
        Me.txtPerc.Name = "txtPerc"
        Me.txtPerc.Size = New System.Drawing.Size(331, 22)
        Me.txtPerc.TabIndex = 0
        Me.txtPerc.ValueMember = "Cofi"
        '
        'DArchiviazionePBindingSource
        '
        Me.DArchiviazionePBindingSource.DataMember = "D_ArchiviazioneP"
        Me.DArchiviazionePBindingSource.DataSource = Me.DataSet2
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'List1
        '
        Me.List1.DataSource = Me.DArchiviazioneBindingSource
        Me.List1.DisplayMember = "Rags"
        Me.List1.FormattingEnabled = True
        Me.List1.ItemHeight = 14
        Me.List1.Location = New System.Drawing.Point(3, 38)
        Me.List1.Name = "List1"
        Me.List1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List1.Size = New System.Drawing.Size(229, 256)
        Me.List1.TabIndex = 8
        Me.List1.ValueMember = "PiCf"
        '
        'DArchiviazioneBindingSource
        '
        Me.DArchiviazioneBindingSource.DataMember = "D_Archiviazione"
        Me.DArchiviazioneBindingSource.DataSource = Me.DataSet2
        '
        'List2
        '
        Me.List2.DataSource = Me.DArchiviazionePBindingSource
        Me.List2.DisplayMember = "Cono"
        Me.List2.FormattingEnabled = True
        Me.List2.ItemHeight = 14
        Me.List2.Location = New System.Drawing.Point(238, 38)
        Me.List2.Name = "List2"
        Me.List2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List2.Size = New System.Drawing.Size(229, 256)
        Me.List2.TabIndex = 9
        Me.List2.ValueMember = "Cofi"
        '
        'D_ArchiviazioneTableAdapter
        '
        Me.D_ArchiviazioneTableAdapter.ClearBeforeFill = True
        '
        'D_ArchiviazionePTableAdapter
        '
        Me.D_ArchiviazionePTableAdapter.ClearBeforeFill = True
        '
        'cmdTuttiA
        '
        Me.cmdTuttiA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiA.Location = New System.Drawing.Point(356, 300)
        Me.cmdTuttiA.Name = "cmdTuttiA"
        Me.cmdTuttiA.Size = New System.Drawing.Size(111, 28)
        Me.cmdTuttiA.TabIndex = 10
        Me.cmdTuttiA.Text = "Annulla selezione"
        Me.cmdTuttiA.UseVisualStyleBackColor = True
        '
        'IoSelezioneArchiviazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmdTuttiA)
        Me.Controls.Add(Me.List2)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.FrameSel)
        Me.Controls.Add(Me.cmdTuttiP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdTuttiE)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "IoSelezioneArchiviazione"
        Me.Size = New System.Drawing.Size(471, 361)
        Me.FrameSel.ResumeLayout(False)
        CType(Me.DArchiviazionePBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DArchiviazioneBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdTuttiE As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdTuttiP As System.Windows.Forms.Button
    Friend WithEvents FrameSel As System.Windows.Forms.GroupBox
    Friend WithEvents txtPerc As System.Windows.Forms.ComboBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents DArchiviazioneBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet2 As ElnoRen.DataSet2
    Friend WithEvents D_ArchiviazioneTableAdapter As ElnoRen.DataSet2TableAdapters.D_ArchiviazioneTableAdapter
    Friend WithEvents DArchiviazionePBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents D_ArchiviazionePTableAdapter As ElnoRen.DataSet2TableAdapters.D_ArchiviazionePTableAdapter
    Friend WithEvents cmdTuttiA As System.Windows.Forms.Button

End Class
