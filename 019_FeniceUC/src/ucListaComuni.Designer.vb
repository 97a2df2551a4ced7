<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucListaComuni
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
        Me.cmbComuni = New System.Windows.Forms.ComboBox()
        Me.ComuniBS = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetGen = New FeniceUC.DataSetGen()
        Me.ComuniTA = New FeniceUC.DataSetGenTableAdapters.ComuniTableAdapter()
        CType(Me.ComuniBS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbComuni
        '
        Me.cmbComuni.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbComuni.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbComuni.DataSource = Me.ComuniBS
        Me.cmbComuni.DisplayMember = "C"
        Me.cmbComuni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbComuni.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComuni.FormattingEnabled = True
        Me.cmbComuni.Location = New System.Drawing.Point(0, 0)
        Me.cmbComuni.Name = "cmbComuni"
        Me.cmbComuni.Size = New System.Drawing.Size(325, 27)
        Me.cmbComuni.TabIndex = 0
        Me.cmbComuni.ValueMember = "Codice"
        '
        'ComuniBS
        '
        Me.ComuniBS.DataMember = "Comuni"
        Me.ComuniBS.DataSource = Me.DataSetGen
        '
        'DataSetGen
        '
        Me.DataSetGen.DataSetName = "DataSetGen"
        Me.DataSetGen.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ComuniTA
        '
        Me.ComuniTA.ClearBeforeFill = True
        '
        'ucListaComuni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbComuni)
        Me.Name = "ucListaComuni"
        Me.Size = New System.Drawing.Size(325, 24)
        CType(Me.ComuniBS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbComuni As ComboBox
    Friend WithEvents ComuniBS As BindingSource
    Friend WithEvents DataSetGen As DataSetGen
    Friend WithEvents ComuniTA As DataSetGenTableAdapters.ComuniTableAdapter
End Class
