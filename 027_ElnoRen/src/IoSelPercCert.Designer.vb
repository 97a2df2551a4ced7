<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IoSelPercCert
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
    'Non modificarla assolutamente con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtPerc = New System.Windows.Forms.ComboBox
        Me.CAnagraficaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New ElnoRen.DataSet1
        Me.cmdAlfCod = New System.Windows.Forms.Button
        Me.txtCono = New System.Windows.Forms.TextBox
        Me.C_AnagraficaTableAdapter = New ElnoRen.DataSet1TableAdapters.C_AnagraficaTableAdapter
        CType(Me.CAnagraficaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPerc
        '
        Me.txtPerc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtPerc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPerc.BackColor = System.Drawing.Color.Lime
        Me.txtPerc.DataSource = Me.CAnagraficaBindingSource
        Me.txtPerc.DisplayMember = "cono"
        Me.txtPerc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerc.FormattingEnabled = True
        Me.txtPerc.Location = New System.Drawing.Point(43, 0)
        Me.txtPerc.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPerc.Name = "txtPerc"
        Me.txtPerc.Size = New System.Drawing.Size(394, 23)
        Me.txtPerc.TabIndex = 0
        Me.txtPerc.ValueMember = "IDPercipiente"
        '
        'CAnagraficaBindingSource
        '
        Me.CAnagraficaBindingSource.DataMember = "C_Anagrafica"
        Me.CAnagraficaBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cmdAlfCod
        '
        Me.cmdAlfCod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlfCod.Location = New System.Drawing.Point(0, 0)
        Me.cmdAlfCod.Name = "cmdAlfCod"
        Me.cmdAlfCod.Size = New System.Drawing.Size(36, 23)
        Me.cmdAlfCod.TabIndex = 1
        Me.cmdAlfCod.Text = "A/C"
        Me.cmdAlfCod.UseVisualStyleBackColor = True
        '
        'txtCono
        '
        Me.txtCono.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCono.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CAnagraficaBindingSource, "CogNom", True))
        Me.txtCono.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCono.Location = New System.Drawing.Point(444, 0)
        Me.txtCono.Name = "txtCono"
        Me.txtCono.ReadOnly = True
        Me.txtCono.Size = New System.Drawing.Size(381, 22)
        Me.txtCono.TabIndex = 3
        Me.txtCono.TabStop = False
        '
        'C_AnagraficaTableAdapter
        '
        Me.C_AnagraficaTableAdapter.ClearBeforeFill = True
        '
        'IoSelPercCert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.txtCono)
        Me.Controls.Add(Me.cmdAlfCod)
        Me.Controls.Add(Me.txtPerc)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "IoSelPercCert"
        Me.Size = New System.Drawing.Size(916, 26)
        CType(Me.CAnagraficaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPerc As System.Windows.Forms.ComboBox
    Friend WithEvents DataSet1 As ElnoRen.DataSet1
    Friend WithEvents cmdAlfCod As System.Windows.Forms.Button
    Friend WithEvents txtCono As System.Windows.Forms.TextBox
    Friend WithEvents CAnagraficaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents C_AnagraficaTableAdapter As ElnoRen.DataSet1TableAdapters.C_AnagraficaTableAdapter

End Class
