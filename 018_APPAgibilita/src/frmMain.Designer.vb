<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblErogante = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListaComuni = New FeniceUC.ucListaComuni()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.txtPercorso = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbTipoRetribuzione = New System.Windows.Forms.ComboBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblProduzione = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbINPS = New System.Windows.Forms.ComboBox()
        Me.FilialiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New APPAgibilita.DataSet1()
        Me.FilialiTableAdapter = New APPAgibilita.DataSet1TableAdapters.FilialiTableAdapter()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DTFine = New System.Windows.Forms.DateTimePicker()
        Me.DTInizio = New System.Windows.Forms.DateTimePicker()
        Me.lblCFErog = New System.Windows.Forms.Label()
        Me.PanelDate = New System.Windows.Forms.Panel()
        Me.chkScegliDate = New System.Windows.Forms.CheckBox()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilialiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblErogante
        '
        Me.lblErogante.AutoSize = True
        Me.lblErogante.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErogante.Location = New System.Drawing.Point(112, 9)
        Me.lblErogante.Name = "lblErogante"
        Me.lblErogante.Size = New System.Drawing.Size(51, 14)
        Me.lblErogante.TabIndex = 0
        Me.lblErogante.Text = "Erogante"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Indirizzo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Comune"
        '
        'ListaComuni
        '
        Me.ListaComuni.CodiceComune = ""
        Me.ListaComuni.Location = New System.Drawing.Point(115, 141)
        Me.ListaComuni.Name = "ListaComuni"
        Me.ListaComuni.Size = New System.Drawing.Size(325, 24)
        Me.ListaComuni.TabIndex = 1
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(115, 109)
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(325, 21)
        Me.txtIndirizzo.TabIndex = 0
        '
        'txtPercorso
        '
        Me.txtPercorso.Enabled = False
        Me.txtPercorso.Location = New System.Drawing.Point(17, 390)
        Me.txtPercorso.Multiline = True
        Me.txtPercorso.Name = "txtPercorso"
        Me.txtPercorso.Size = New System.Drawing.Size(423, 39)
        Me.txtPercorso.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 372)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Nome file:"
        '
        'cmbTipo
        '
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Items.AddRange(New Object() {"O - ORDINARIA", "E - ESENTE", "G - GRATUITA"})
        Me.cmbTipo.Location = New System.Drawing.Point(115, 173)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(172, 23)
        Me.cmbTipo.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 14)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Tipo"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 206)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 14)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Tipo retribuzione"
        '
        'cmbTipoRetribuzione
        '
        Me.cmbTipoRetribuzione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoRetribuzione.FormattingEnabled = True
        Me.cmbTipoRetribuzione.Items.AddRange(New Object() {"G - GIORNALIERA", "M - MENSILE"})
        Me.cmbTipoRetribuzione.Location = New System.Drawing.Point(115, 202)
        Me.cmbTipoRetribuzione.Name = "cmbTipoRetribuzione"
        Me.cmbTipoRetribuzione.Size = New System.Drawing.Size(172, 23)
        Me.cmbTipoRetribuzione.TabIndex = 3
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(115, 231)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(325, 57)
        Me.txtNote.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 235)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 14)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Note"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 507)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(451, 22)
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Blue
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Label"
        '
        'Pulsantiera
        '
        Me.Pulsantiera.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 441)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(446, 60)
        Me.Pulsantiera.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 14)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Erogante:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 14)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Produzione:"
        '
        'lblProduzione
        '
        Me.lblProduzione.AutoSize = True
        Me.lblProduzione.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduzione.Location = New System.Drawing.Point(112, 33)
        Me.lblProduzione.Name = "lblProduzione"
        Me.lblProduzione.Size = New System.Drawing.Size(61, 14)
        Me.lblProduzione.TabIndex = 18
        Me.lblProduzione.Text = "Produzione"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 14)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Filiale INPS"
        '
        'cmbINPS
        '
        Me.cmbINPS.DataSource = Me.FilialiBindingSource
        Me.cmbINPS.DisplayMember = "Descr"
        Me.cmbINPS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbINPS.FormattingEnabled = True
        Me.cmbINPS.Location = New System.Drawing.Point(115, 77)
        Me.cmbINPS.Name = "cmbINPS"
        Me.cmbINPS.Size = New System.Drawing.Size(172, 23)
        Me.cmbINPS.TabIndex = 21
        Me.cmbINPS.ValueMember = "Descr"
        '
        'FilialiBindingSource
        '
        Me.FilialiBindingSource.DataMember = "Filiali"
        Me.FilialiBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FilialiTableAdapter
        '
        Me.FilialiTableAdapter.ClearBeforeFill = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 14)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Periodo Al"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 14)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Periodo Dal"
        '
        'DTFine
        '
        Me.DTFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTFine.Location = New System.Drawing.Point(105, 30)
        Me.DTFine.Name = "DTFine"
        Me.DTFine.Size = New System.Drawing.Size(172, 21)
        Me.DTFine.TabIndex = 30
        '
        'DTInizio
        '
        Me.DTInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTInizio.Location = New System.Drawing.Point(105, 3)
        Me.DTInizio.Name = "DTInizio"
        Me.DTInizio.Size = New System.Drawing.Size(172, 21)
        Me.DTInizio.TabIndex = 29
        '
        'lblCFErog
        '
        Me.lblCFErog.AutoSize = True
        Me.lblCFErog.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCFErog.Location = New System.Drawing.Point(357, 9)
        Me.lblCFErog.Name = "lblCFErog"
        Me.lblCFErog.Size = New System.Drawing.Size(41, 14)
        Me.lblCFErog.TabIndex = 33
        Me.lblCFErog.Text = "CFErog"
        Me.lblCFErog.Visible = False
        '
        'PanelDate
        '
        Me.PanelDate.Controls.Add(Me.DTInizio)
        Me.PanelDate.Controls.Add(Me.DTFine)
        Me.PanelDate.Controls.Add(Me.Label11)
        Me.PanelDate.Controls.Add(Me.Label10)
        Me.PanelDate.Location = New System.Drawing.Point(12, 294)
        Me.PanelDate.Name = "PanelDate"
        Me.PanelDate.Size = New System.Drawing.Size(289, 60)
        Me.PanelDate.TabIndex = 35
        Me.PanelDate.Visible = False
        '
        'chkScegliDate
        '
        Me.chkScegliDate.AutoSize = True
        Me.chkScegliDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkScegliDate.Location = New System.Drawing.Point(334, 298)
        Me.chkScegliDate.Name = "chkScegliDate"
        Me.chkScegliDate.Size = New System.Drawing.Size(106, 19)
        Me.chkScegliDate.TabIndex = 5
        Me.chkScegliDate.Text = "Scegli Periodo"
        Me.chkScegliDate.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 529)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkScegliDate)
        Me.Controls.Add(Me.PanelDate)
        Me.Controls.Add(Me.lblCFErog)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbINPS)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblProduzione)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbTipoRetribuzione)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbTipo)
        Me.Controls.Add(Me.txtPercorso)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtIndirizzo)
        Me.Controls.Add(Me.ListaComuni)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblErogante)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CREAZIONE AGIBILITA' MASSIVA"
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilialiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDate.ResumeLayout(False)
        Me.PanelDate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblErogante As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListaComuni As FeniceUC.ucListaComuni
    Friend WithEvents txtIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents txtPercorso As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoRetribuzione As System.Windows.Forms.ComboBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblProduzione As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbINPS As System.Windows.Forms.ComboBox
    Friend WithEvents FilialiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As APPAgibilita.DataSet1
    Friend WithEvents FilialiTableAdapter As APPAgibilita.DataSet1TableAdapters.FilialiTableAdapter
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DTFine As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTInizio As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCFErog As System.Windows.Forms.Label
    Friend WithEvents PanelDate As System.Windows.Forms.Panel
    Friend WithEvents chkScegliDate As System.Windows.Forms.CheckBox

End Class
