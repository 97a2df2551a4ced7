<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditListino
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditListino))
        Me.lblAttivita = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.numPrezzoStandard = New C1.Win.C1Input.C1NumericEdit()
        Me.numPrezzoListino = New C1.Win.C1Input.C1NumericEdit()
        Me.lblValoreList = New System.Windows.Forms.Label()
        Me.lblvaloreSTD = New System.Windows.Forms.Label()
        Me.txtErogante = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAttivita = New System.Windows.Forms.TextBox()
        Me.btnInserisci = New C1.Win.C1Input.C1Button()
        Me.btnAnnulla = New C1.Win.C1Input.C1Button()
        Me.APWGEN_GF = New APP_Monitor.APWGEN_GF()
        Me.GFListinoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GF_ListinoTableAdapter = New Global.APP_Monitor.APWGEN_GFTableAdapters.GF_ListinoTableAdapter()
        Me.GFAttivitaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GF_AttivitaTableAdapter = New Global.APP_Monitor.APWGEN_GFTableAdapters.GF_AttivitaTableAdapter()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numPrezzoStandard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPrezzoListino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnInserisci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAnnulla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.APWGEN_GF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GFListinoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GFAttivitaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAttivita
        '
        Me.lblAttivita.AutoSize = True
        Me.lblAttivita.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttivita.Location = New System.Drawing.Point(12, 9)
        Me.lblAttivita.Name = "lblAttivita"
        Me.lblAttivita.Size = New System.Drawing.Size(226, 23)
        Me.lblAttivita.TabIndex = 15
        Me.lblAttivita.Text = "Personalizza prezzo attività"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.numPrezzoStandard)
        Me.GroupBox1.Controls.Add(Me.numPrezzoListino)
        Me.GroupBox1.Controls.Add(Me.lblValoreList)
        Me.GroupBox1.Controls.Add(Me.lblvaloreSTD)
        Me.GroupBox1.Controls.Add(Me.txtErogante)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtAttivita)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(12, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(471, 103)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati attivita"
        '
        'numPrezzoStandard
        '
        Me.numPrezzoStandard.Calculator.DisplayFormat = "c"
        Me.numPrezzoStandard.DataType = GetType(Double)
        Me.numPrezzoStandard.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoStandard.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.numPrezzoStandard.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoStandard.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.numPrezzoStandard.Location = New System.Drawing.Point(107, 75)
        Me.numPrezzoStandard.Name = "numPrezzoStandard"
        Me.numPrezzoStandard.ReadOnly = True
        Me.numPrezzoStandard.Size = New System.Drawing.Size(112, 20)
        Me.numPrezzoStandard.TabIndex = 29
        Me.numPrezzoStandard.Tag = Nothing
        Me.numPrezzoStandard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numPrezzoListino
        '
        Me.numPrezzoListino.Calculator.DisplayFormat = "c"
        Me.numPrezzoListino.DataType = GetType(Double)
        Me.numPrezzoListino.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoListino.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.numPrezzoListino.EmptyAsNull = True
        Me.numPrezzoListino.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.numPrezzoListino.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.numPrezzoListino.Location = New System.Drawing.Point(353, 75)
        Me.numPrezzoListino.Name = "numPrezzoListino"
        Me.numPrezzoListino.Size = New System.Drawing.Size(112, 20)
        Me.numPrezzoListino.TabIndex = 27
        Me.numPrezzoListino.Tag = Nothing
        Me.numPrezzoListino.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblValoreList
        '
        Me.lblValoreList.AutoSize = True
        Me.lblValoreList.Location = New System.Drawing.Point(265, 78)
        Me.lblValoreList.Name = "lblValoreList"
        Me.lblValoreList.Size = New System.Drawing.Size(83, 14)
        Me.lblValoreList.TabIndex = 28
        Me.lblValoreList.Text = "Prezzo Listino:"
        '
        'lblvaloreSTD
        '
        Me.lblvaloreSTD.AutoSize = True
        Me.lblvaloreSTD.Location = New System.Drawing.Point(7, 78)
        Me.lblvaloreSTD.Name = "lblvaloreSTD"
        Me.lblvaloreSTD.Size = New System.Drawing.Size(96, 14)
        Me.lblvaloreSTD.TabIndex = 21
        Me.lblvaloreSTD.Text = "Prezzo Standard:"
        '
        'txtErogante
        '
        Me.txtErogante.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtErogante.Location = New System.Drawing.Point(107, 46)
        Me.txtErogante.Name = "txtErogante"
        Me.txtErogante.ReadOnly = True
        Me.txtErogante.Size = New System.Drawing.Size(358, 22)
        Me.txtErogante.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 14)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Erogante:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 14)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Attività:"
        '
        'txtAttivita
        '
        Me.txtAttivita.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAttivita.Location = New System.Drawing.Point(107, 18)
        Me.txtAttivita.Name = "txtAttivita"
        Me.txtAttivita.ReadOnly = True
        Me.txtAttivita.Size = New System.Drawing.Size(358, 22)
        Me.txtAttivita.TabIndex = 13
        '
        'btnInserisci
        '
        Me.btnInserisci.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnInserisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInserisci.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnInserisci.Location = New System.Drawing.Point(12, 153)
        Me.btnInserisci.Name = "btnInserisci"
        Me.btnInserisci.Size = New System.Drawing.Size(138, 42)
        Me.btnInserisci.TabIndex = 24
        Me.btnInserisci.Text = "Inserisci"
        Me.btnInserisci.UseVisualStyleBackColor = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnAnnulla.Location = New System.Drawing.Point(156, 153)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(138, 42)
        Me.btnAnnulla.TabIndex = 26
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'APWGEN_GF
        '
        Me.APWGEN_GF.DataSetName = "APWGEN_GF"
        Me.APWGEN_GF.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GFListinoBindingSource
        '
        Me.GFListinoBindingSource.DataMember = "GF_Listino"
        Me.GFListinoBindingSource.DataSource = Me.APWGEN_GF
        '
        'GF_ListinoTableAdapter
        '
        Me.GF_ListinoTableAdapter.ClearBeforeFill = True
        '
        'GFAttivitaBindingSource
        '
        Me.GFAttivitaBindingSource.DataMember = "GF_Attivita"
        Me.GFAttivitaBindingSource.DataSource = Me.APWGEN_GF
        '
        'GF_AttivitaTableAdapter
        '
        Me.GF_AttivitaTableAdapter.ClearBeforeFill = True
        '
        'frmEditListino
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(492, 204)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnInserisci)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblAttivita)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(508, 243)
        Me.MinimumSize = New System.Drawing.Size(508, 243)
        Me.Name = "frmEditListino"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PERSONALIZZA PREZZO ATTIVITÀ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numPrezzoStandard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPrezzoListino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnInserisci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAnnulla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.APWGEN_GF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GFListinoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GFAttivitaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAttivita As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtErogante As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAttivita As System.Windows.Forms.TextBox
    Friend WithEvents lblValoreList As System.Windows.Forms.Label
    Friend WithEvents lblvaloreSTD As System.Windows.Forms.Label
    Friend WithEvents btnInserisci As C1.Win.C1Input.C1Button
    Friend WithEvents btnAnnulla As C1.Win.C1Input.C1Button
    Friend WithEvents APWGEN_GF As APP_Monitor.APWGEN_GF
    Friend WithEvents GFListinoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GF_ListinoTableAdapter As APP_Monitor.APWGEN_GFTableAdapters.GF_ListinoTableAdapter
    Friend WithEvents numPrezzoStandard As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents numPrezzoListino As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents GFAttivitaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GF_AttivitaTableAdapter As APP_Monitor.APWGEN_GFTableAdapters.GF_AttivitaTableAdapter
End Class
