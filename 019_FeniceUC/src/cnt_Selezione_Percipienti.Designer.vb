<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnt_Selezione_Percipienti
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
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.OrdinPC = New System.Windows.Forms.RadioButton()
        Me.OrdinPA = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.ArchiE = New System.Windows.Forms.RadioButton()
        Me.ArchiP = New System.Windows.Forms.RadioButton()
        Me.cmdTuttiP = New System.Windows.Forms.Button()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.ZAnaDPBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New FeniceUC.DataSet1()
        Me.Z_AnaDPTableAdapter = New FeniceUC.DataSet1TableAdapters.Z_AnaDPTableAdapter()
        Me.FrameSel.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.ZAnaDPBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdTuttiA
        '
        Me.cmdTuttiA.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiA.Location = New System.Drawing.Point(173, 2)
        Me.cmdTuttiA.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTuttiA.Name = "cmdTuttiA"
        Me.cmdTuttiA.Size = New System.Drawing.Size(136, 28)
        Me.cmdTuttiA.TabIndex = 29
        Me.cmdTuttiA.Text = "Annulla selezione"
        Me.cmdTuttiA.UseVisualStyleBackColor = True
        '
        'FrameSel
        '
        Me.FrameSel.Controls.Add(Me.txtPerc)
        Me.FrameSel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameSel.Location = New System.Drawing.Point(0, 395)
        Me.FrameSel.Margin = New System.Windows.Forms.Padding(4)
        Me.FrameSel.Name = "FrameSel"
        Me.FrameSel.Padding = New System.Windows.Forms.Padding(4)
        Me.FrameSel.Size = New System.Drawing.Size(309, 57)
        Me.FrameSel.TabIndex = 28
        Me.FrameSel.TabStop = False
        Me.FrameSel.Text = "Percipiente da ricercare e selezionare"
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
        Me.txtPerc.Size = New System.Drawing.Size(293, 26)
        Me.txtPerc.TabIndex = 0
        Me.txtPerc.ValueMember = "CodDipendente"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.OrdinPC)
        Me.Frame2.Controls.Add(Me.OrdinPA)
        Me.Frame2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.Location = New System.Drawing.Point(0, 302)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(4)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(4)
        Me.Frame2.Size = New System.Drawing.Size(146, 85)
        Me.Frame2.TabIndex = 27
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Ordin. Percipienti"
        '
        'OrdinPC
        '
        Me.OrdinPC.AutoSize = True
        Me.OrdinPC.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdinPC.Location = New System.Drawing.Point(7, 52)
        Me.OrdinPC.Margin = New System.Windows.Forms.Padding(4)
        Me.OrdinPC.Name = "OrdinPC"
        Me.OrdinPC.Size = New System.Drawing.Size(92, 22)
        Me.OrdinPC.TabIndex = 1
        Me.OrdinPC.Text = "Per Codice"
        Me.OrdinPC.UseVisualStyleBackColor = True
        '
        'OrdinPA
        '
        Me.OrdinPA.AutoSize = True
        Me.OrdinPA.Checked = True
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
        Me.Frame3.Location = New System.Drawing.Point(163, 302)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(4)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(4)
        Me.Frame3.Size = New System.Drawing.Size(146, 85)
        Me.Frame3.TabIndex = 26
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
        'cmdTuttiP
        '
        Me.cmdTuttiP.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiP.Location = New System.Drawing.Point(0, 2)
        Me.cmdTuttiP.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTuttiP.Name = "cmdTuttiP"
        Me.cmdTuttiP.Size = New System.Drawing.Size(136, 28)
        Me.cmdTuttiP.TabIndex = 25
        Me.cmdTuttiP.Text = "Seleziona tutti"
        Me.cmdTuttiP.UseVisualStyleBackColor = True
        '
        'List2
        '
        Me.List2.DataSource = Me.ZAnaDPBindingSource
        Me.List2.DisplayMember = "C"
        Me.List2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List2.FormattingEnabled = True
        Me.List2.ItemHeight = 18
        Me.List2.Location = New System.Drawing.Point(0, 38)
        Me.List2.Margin = New System.Windows.Forms.Padding(4)
        Me.List2.Name = "List2"
        Me.List2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List2.Size = New System.Drawing.Size(309, 256)
        Me.List2.TabIndex = 23
        Me.List2.ValueMember = "CodDipendente"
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
        'Z_AnaDPTableAdapter
        '
        Me.Z_AnaDPTableAdapter.ClearBeforeFill = True
        '
        'cnt_Selezione_Percipienti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmdTuttiA)
        Me.Controls.Add(Me.FrameSel)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.cmdTuttiP)
        Me.Controls.Add(Me.List2)
        Me.Name = "cnt_Selezione_Percipienti"
        Me.Size = New System.Drawing.Size(314, 455)
        Me.FrameSel.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.ZAnaDPBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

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
    Friend WithEvents cmdTuttiP As System.Windows.Forms.Button
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents ZAnaDPBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As FeniceUC.DataSet1
    Friend WithEvents Z_AnaDPTableAdapter As FeniceUC.DataSet1TableAdapters.Z_AnaDPTableAdapter

End Class
