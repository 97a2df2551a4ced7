<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IoSelezionef24CC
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
        Me.ZTabCentriCostoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New DataSet2
        Me.frOrdinErog = New System.Windows.Forms.GroupBox
        Me.OrdiECod = New System.Windows.Forms.RadioButton
        Me.OrdiEAlf = New System.Windows.Forms.RadioButton
        Me.btnTuttiE = New System.Windows.Forms.Button
        Me.btnNessunoE = New System.Windows.Forms.Button
        Me.Z_TabCentriCostoTableAdapter = New ElnoRen.DataSet2TableAdapters.Z_TabCentriCostoTableAdapter
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.chkNonEliminare = New System.Windows.Forms.CheckBox
        Me.List0 = New System.Windows.Forms.ListBox
        Me.btnInvertiSelezione = New System.Windows.Forms.Button
        Me.btnCaricaDati = New System.Windows.Forms.Button
        Me.FrameCentridiCosto = New System.Windows.Forms.GroupBox
        CType(Me.ZTabCentriCostoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frOrdinErog.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.FrameCentridiCosto.SuspendLayout()
        Me.SuspendLayout()
        '
        'ZTabCentriCostoBindingSource
        '
        Me.ZTabCentriCostoBindingSource.DataMember = "Z_TabCentriCosto"
        Me.ZTabCentriCostoBindingSource.DataSource = Me.DataSet2
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'frOrdinErog
        '
        Me.frOrdinErog.Controls.Add(Me.OrdiECod)
        Me.frOrdinErog.Controls.Add(Me.OrdiEAlf)
        Me.frOrdinErog.Location = New System.Drawing.Point(7, 239)
        Me.frOrdinErog.Name = "frOrdinErog"
        Me.frOrdinErog.Size = New System.Drawing.Size(121, 70)
        Me.frOrdinErog.TabIndex = 8
        Me.frOrdinErog.TabStop = False
        Me.frOrdinErog.Text = "Ordinamento"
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
        'btnTuttiE
        '
        Me.btnTuttiE.Location = New System.Drawing.Point(102, 10)
        Me.btnTuttiE.Name = "btnTuttiE"
        Me.btnTuttiE.Size = New System.Drawing.Size(47, 23)
        Me.btnTuttiE.TabIndex = 1
        Me.btnTuttiE.Text = "Tutti"
        Me.btnTuttiE.UseVisualStyleBackColor = True
        '
        'btnNessunoE
        '
        Me.btnNessunoE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNessunoE.Location = New System.Drawing.Point(155, 10)
        Me.btnNessunoE.Name = "btnNessunoE"
        Me.btnNessunoE.Size = New System.Drawing.Size(47, 23)
        Me.btnNessunoE.TabIndex = 2
        Me.btnNessunoE.Text = "X"
        Me.btnNessunoE.UseVisualStyleBackColor = True
        '
        'Z_TabCentriCostoTableAdapter
        '
        Me.Z_TabCentriCostoTableAdapter.ClearBeforeFill = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(283, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(185, 80)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 45)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(166, 19)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Centri di costo selezionati"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(133, 19)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Tutti i centri di costo"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Location = New System.Drawing.Point(283, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(185, 80)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(6, 45)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(178, 19)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "Spezzato per centro di costo"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(6, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(98, 19)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Complessivo"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'chkNonEliminare
        '
        Me.chkNonEliminare.AutoSize = True
        Me.chkNonEliminare.Location = New System.Drawing.Point(284, 195)
        Me.chkNonEliminare.Name = "chkNonEliminare"
        Me.chkNonEliminare.Size = New System.Drawing.Size(177, 19)
        Me.chkNonEliminare.TabIndex = 6
        Me.chkNonEliminare.Text = "Non eliminare dati esistenti"
        Me.chkNonEliminare.UseVisualStyleBackColor = True
        Me.chkNonEliminare.Visible = False
        '
        'List0
        '
        Me.List0.DataSource = Me.ZTabCentriCostoBindingSource
        Me.List0.DisplayMember = "DescrCent"
        Me.List0.FormattingEnabled = True
        Me.List0.HorizontalScrollbar = True
        Me.List0.ItemHeight = 15
        Me.List0.Location = New System.Drawing.Point(7, 34)
        Me.List0.Name = "List0"
        Me.List0.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List0.Size = New System.Drawing.Size(248, 199)
        Me.List0.TabIndex = 7
        Me.List0.ValueMember = "IDCent"
        '
        'btnInvertiSelezione
        '
        Me.btnInvertiSelezione.Location = New System.Drawing.Point(208, 10)
        Me.btnInvertiSelezione.Name = "btnInvertiSelezione"
        Me.btnInvertiSelezione.Size = New System.Drawing.Size(47, 23)
        Me.btnInvertiSelezione.TabIndex = 3
        Me.btnInvertiSelezione.Text = "Inverti"
        Me.btnInvertiSelezione.UseVisualStyleBackColor = True
        '
        'btnCaricaDati
        '
        Me.btnCaricaDati.Location = New System.Drawing.Point(360, 273)
        Me.btnCaricaDati.Name = "btnCaricaDati"
        Me.btnCaricaDati.Size = New System.Drawing.Size(95, 32)
        Me.btnCaricaDati.TabIndex = 10
        Me.btnCaricaDati.Text = "Carica Dati"
        Me.btnCaricaDati.UseVisualStyleBackColor = True
        '
        'FrameCentridiCosto
        '
        Me.FrameCentridiCosto.Controls.Add(Me.btnTuttiE)
        Me.FrameCentridiCosto.Controls.Add(Me.frOrdinErog)
        Me.FrameCentridiCosto.Controls.Add(Me.btnInvertiSelezione)
        Me.FrameCentridiCosto.Controls.Add(Me.btnNessunoE)
        Me.FrameCentridiCosto.Controls.Add(Me.List0)
        Me.FrameCentridiCosto.Location = New System.Drawing.Point(15, 10)
        Me.FrameCentridiCosto.Name = "FrameCentridiCosto"
        Me.FrameCentridiCosto.Size = New System.Drawing.Size(262, 312)
        Me.FrameCentridiCosto.TabIndex = 9
        Me.FrameCentridiCosto.TabStop = False
        Me.FrameCentridiCosto.Text = "Centri di costo"
        Me.FrameCentridiCosto.Visible = False
        '
        'IoSelezionef24CC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.FrameCentridiCosto)
        Me.Controls.Add(Me.btnCaricaDati)
        Me.Controls.Add(Me.chkNonEliminare)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "IoSelezionef24CC"
        Me.Size = New System.Drawing.Size(482, 338)
        CType(Me.ZTabCentriCostoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frOrdinErog.ResumeLayout(False)
        Me.frOrdinErog.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.FrameCentridiCosto.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataSet2 As DataSet2
    Friend WithEvents frOrdinErog As System.Windows.Forms.GroupBox
    Friend WithEvents OrdiECod As System.Windows.Forms.RadioButton
    Friend WithEvents OrdiEAlf As System.Windows.Forms.RadioButton
    Friend WithEvents btnTuttiE As System.Windows.Forms.Button
    Friend WithEvents btnNessunoE As System.Windows.Forms.Button
    Friend WithEvents ZTabCentriCostoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Z_TabCentriCostoTableAdapter As ElnoRen.DataSet2TableAdapters.Z_TabCentriCostoTableAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents chkNonEliminare As System.Windows.Forms.CheckBox
    Friend WithEvents List0 As System.Windows.Forms.ListBox
    Friend WithEvents btnInvertiSelezione As System.Windows.Forms.Button
    Friend WithEvents btnCaricaDati As System.Windows.Forms.Button
    Friend WithEvents FrameCentridiCosto As System.Windows.Forms.GroupBox

End Class
