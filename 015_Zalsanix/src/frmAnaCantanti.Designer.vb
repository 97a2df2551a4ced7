<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAnaCantanti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnaCantanti))
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ElementiNonVisibili = New System.Windows.Forms.GroupBox()
        Me.txtUtente = New System.Windows.Forms.TextBox()
        Me.bsCantanti1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Zalsanix.DataSet1()
        Me.txtTipo = New System.Windows.Forms.TextBox()
        Me.txtDataMod = New System.Windows.Forms.TextBox()
        Me.txtSesso = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtData = New C1.Win.C1Input.C1DateEdit()
        Me.UcComuneNasc = New FeniceUC.ucListaComuni()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCodiceFiscale = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.txtCognome = New System.Windows.Forms.TextBox()
        Me.txtNomedarte = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GridLC = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.bsLabelCopy1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridBrani = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.VWdettaglioBraniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New Zalsanix.DataSet2()
        Me.txtCodFiscNascosto = New System.Windows.Forms.TextBox()
        Me.txtCodComune = New System.Windows.Forms.TextBox()
        Me.bnCantanti = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.bsBrani1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Brani1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet11 = New Zalsanix.DataSet1()
        Me.taBrani1 = New Zalsanix.DataSet1TableAdapters.Brani1TableAdapter()
        Me.taCantanti1 = New Zalsanix.DataSet1TableAdapters.Cantanti1TableAdapter()
        Me.taLabelCopy1 = New Zalsanix.DataSet1TableAdapters.LabelCopy1TableAdapter()
        Me.VW_dettaglioBraniTableAdapter = New Zalsanix.DataSet2TableAdapters.VW_dettaglioBraniTableAdapter()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ElementiNonVisibili.SuspendLayout()
        CType(Me.bsCantanti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsLabelCopy1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBrani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VWdettaglioBraniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bnCantanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnCantanti.SuspendLayout()
        CType(Me.bsBrani1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Brani1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 349)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 20)
        Me.Label9.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.GridLC)
        Me.Panel1.Controls.Add(Me.GridBrani)
        Me.Panel1.Controls.Add(Me.txtCodFiscNascosto)
        Me.Panel1.Controls.Add(Me.txtCodComune)
        Me.Panel1.Controls.Add(Me.bnCantanti)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1182, 543)
        Me.Panel1.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(13, 30)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 19)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Artista"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ElementiNonVisibili)
        Me.GroupBox1.Controls.Add(Me.txtSesso)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtData)
        Me.GroupBox1.Controls.Add(Me.UcComuneNasc)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtCodiceFiscale)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtNome)
        Me.GroupBox1.Controls.Add(Me.txtCognome)
        Me.GroupBox1.Controls.Add(Me.txtNomedarte)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(530, 238)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        '
        'ElementiNonVisibili
        '
        Me.ElementiNonVisibili.Controls.Add(Me.txtUtente)
        Me.ElementiNonVisibili.Controls.Add(Me.txtTipo)
        Me.ElementiNonVisibili.Controls.Add(Me.txtDataMod)
        Me.ElementiNonVisibili.Location = New System.Drawing.Point(-500, 45)
        Me.ElementiNonVisibili.Name = "ElementiNonVisibili"
        Me.ElementiNonVisibili.Size = New System.Drawing.Size(200, 100)
        Me.ElementiNonVisibili.TabIndex = 59
        Me.ElementiNonVisibili.TabStop = False
        Me.ElementiNonVisibili.Text = "GroupBox2"
        '
        'txtUtente
        '
        Me.txtUtente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUtente.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsCantanti1, "IDUtente", True))
        Me.txtUtente.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUtente.Location = New System.Drawing.Point(33, 37)
        Me.txtUtente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtUtente.Name = "txtUtente"
        Me.txtUtente.Size = New System.Drawing.Size(26, 27)
        Me.txtUtente.TabIndex = 56
        Me.txtUtente.TabStop = False
        '
        'bsCantanti1
        '
        Me.bsCantanti1.DataMember = "Cantanti1"
        Me.bsCantanti1.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtTipo
        '
        Me.txtTipo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTipo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsCantanti1, "Tipo_Acquisizione", True))
        Me.txtTipo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipo.Location = New System.Drawing.Point(101, 37)
        Me.txtTipo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.Size = New System.Drawing.Size(26, 27)
        Me.txtTipo.TabIndex = 58
        Me.txtTipo.TabStop = False
        '
        'txtDataMod
        '
        Me.txtDataMod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataMod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsCantanti1, "Data_Modifica", True))
        Me.txtDataMod.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataMod.Location = New System.Drawing.Point(67, 37)
        Me.txtDataMod.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDataMod.Name = "txtDataMod"
        Me.txtDataMod.Size = New System.Drawing.Size(26, 27)
        Me.txtDataMod.TabIndex = 57
        Me.txtDataMod.TabStop = False
        '
        'txtSesso
        '
        Me.txtSesso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSesso.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSesso.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsCantanti1, "Sesso", True))
        Me.txtSesso.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSesso.Location = New System.Drawing.Point(491, 169)
        Me.txtSesso.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSesso.MaxLength = 1
        Me.txtSesso.Name = "txtSesso"
        Me.txtSesso.Size = New System.Drawing.Size(34, 27)
        Me.txtSesso.TabIndex = 5
        Me.txtSesso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(429, 173)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 19)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Sesso*"
        '
        'txtData
        '
        Me.txtData.AllowSpinLoop = False
        CType(Me.txtData, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtData.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtData.Calendar.VisualStyle = CType(6, C1.Win.C1Input.VisualStyle)
        Me.txtData.Calendar.VisualStyleBaseStyle = CType(6, C1.Win.C1Input.VisualStyle)
        Me.txtData.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bsCantanti1, "dNascita", True))
        Me.txtData.DisplayFormat.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.txtData.DisplayFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtData.EditFormat.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.txtData.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtData.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.txtData.Location = New System.Drawing.Point(188, 171)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(143, 25)
        Me.txtData.TabIndex = 4
        CType(Me.txtData, C1.Win.C1Input.C1TextBox).Tag = Nothing
        Me.txtData.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.txtData.VisualStyle = CType(6, C1.Win.C1Input.VisualStyle)
        Me.txtData.VisualStyleBaseStyle = CType(6, C1.Win.C1Input.VisualStyle)
        Me.txtData.WrapDateTimeFields = False
        '
        'UcComuneNasc
        '
        Me.UcComuneNasc.CodiceComune = Nothing
        Me.UcComuneNasc.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcComuneNasc.Location = New System.Drawing.Point(188, 207)
        Me.UcComuneNasc.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.UcComuneNasc.Name = "UcComuneNasc"
        Me.UcComuneNasc.Size = New System.Drawing.Size(337, 25)
        Me.UcComuneNasc.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 210)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(135, 19)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = "Località di nascita*"
        '
        'txtCodiceFiscale
        '
        Me.txtCodiceFiscale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodiceFiscale.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodiceFiscale.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsCantanti1, "CoFi", True))
        Me.txtCodiceFiscale.Enabled = False
        Me.txtCodiceFiscale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodiceFiscale.Location = New System.Drawing.Point(188, 18)
        Me.txtCodiceFiscale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCodiceFiscale.MaxLength = 16
        Me.txtCodiceFiscale.Name = "txtCodiceFiscale"
        Me.txtCodiceFiscale.Size = New System.Drawing.Size(164, 27)
        Me.txtCodiceFiscale.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 20)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 19)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "Codice Fiscale*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 174)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 19)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Data di nascita*"
        '
        'txtNome
        '
        Me.txtNome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNome.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsCantanti1, "Nomd", True))
        Me.txtNome.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.Location = New System.Drawing.Point(188, 132)
        Me.txtNome.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNome.MaxLength = 40
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(337, 27)
        Me.txtNome.TabIndex = 3
        '
        'txtCognome
        '
        Me.txtCognome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCognome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCognome.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsCantanti1, "Cogd", True))
        Me.txtCognome.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCognome.Location = New System.Drawing.Point(188, 94)
        Me.txtCognome.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCognome.MaxLength = 40
        Me.txtCognome.Name = "txtCognome"
        Me.txtCognome.Size = New System.Drawing.Size(337, 27)
        Me.txtCognome.TabIndex = 2
        '
        'txtNomedarte
        '
        Me.txtNomedarte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomedarte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomedarte.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsCantanti1, "Pseudonimo", True))
        Me.txtNomedarte.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomedarte.Location = New System.Drawing.Point(188, 56)
        Me.txtNomedarte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNomedarte.MaxLength = 100
        Me.txtNomedarte.Name = "txtNomedarte"
        Me.txtNomedarte.Size = New System.Drawing.Size(337, 27)
        Me.txtNomedarte.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 58)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 19)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "Nome d'arte"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 96)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 19)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Cognome*"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 134)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 19)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Nome*"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 288)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 19)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "Label Copy"
        '
        'GridLC
        '
        Me.GridLC.AllowEditing = False
        Me.GridLC.AllowFiltering = True
        Me.GridLC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridLC.AutoResize = True
        Me.GridLC.ColumnInfo = resources.GetString("GridLC.ColumnInfo")
        Me.GridLC.DataSource = Me.bsLabelCopy1
        Me.GridLC.Location = New System.Drawing.Point(17, 315)
        Me.GridLC.Name = "GridLC"
        Me.GridLC.Rows.Count = 1
        Me.GridLC.Rows.DefaultSize = 26
        Me.GridLC.Size = New System.Drawing.Size(535, 216)
        Me.GridLC.TabIndex = 43
        Me.GridLC.TabStop = False
        '
        'bsLabelCopy1
        '
        Me.bsLabelCopy1.DataMember = "LabelCopy1"
        Me.bsLabelCopy1.DataSource = Me.DataSet1
        '
        'GridBrani
        '
        Me.GridBrani.AllowEditing = False
        Me.GridBrani.AllowFiltering = True
        Me.GridBrani.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridBrani.AutoResize = True
        Me.GridBrani.ColumnInfo = resources.GetString("GridBrani.ColumnInfo")
        Me.GridBrani.DataSource = Me.VWdettaglioBraniBindingSource
        Me.GridBrani.Location = New System.Drawing.Point(558, 57)
        Me.GridBrani.Name = "GridBrani"
        Me.GridBrani.Rows.Count = 1
        Me.GridBrani.Rows.DefaultSize = 26
        Me.GridBrani.Size = New System.Drawing.Size(612, 474)
        Me.GridBrani.TabIndex = 42
        Me.GridBrani.TabStop = False
        '
        'VWdettaglioBraniBindingSource
        '
        Me.VWdettaglioBraniBindingSource.DataMember = "VW_dettaglioBrani"
        Me.VWdettaglioBraniBindingSource.DataSource = Me.DataSet2
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtCodFiscNascosto
        '
        Me.txtCodFiscNascosto.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsCantanti1, "CoFi", True))
        Me.txtCodFiscNascosto.Location = New System.Drawing.Point(-100, 319)
        Me.txtCodFiscNascosto.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCodFiscNascosto.Name = "txtCodFiscNascosto"
        Me.txtCodFiscNascosto.Size = New System.Drawing.Size(63, 27)
        Me.txtCodFiscNascosto.TabIndex = 38
        '
        'txtCodComune
        '
        Me.txtCodComune.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsCantanti1, "Cona", True))
        Me.txtCodComune.Location = New System.Drawing.Point(-200, 245)
        Me.txtCodComune.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCodComune.Name = "txtCodComune"
        Me.txtCodComune.Size = New System.Drawing.Size(39, 27)
        Me.txtCodComune.TabIndex = 37
        '
        'bnCantanti
        '
        Me.bnCantanti.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.bnCantanti.BindingSource = Me.bsCantanti1
        Me.bnCantanti.CountItem = Me.BindingNavigatorCountItem
        Me.bnCantanti.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.bnCantanti.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.bnCantanti.Location = New System.Drawing.Point(0, 0)
        Me.bnCantanti.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnCantanti.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnCantanti.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnCantanti.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnCantanti.Name = "bnCantanti"
        Me.bnCantanti.PositionItem = Me.BindingNavigatorPositionItem
        Me.bnCantanti.Size = New System.Drawing.Size(1182, 25)
        Me.bnCantanti.TabIndex = 34
        Me.bnCantanti.Text = "bnCantanti"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Aggiungi nuovo"
        Me.BindingNavigatorAddNewItem.Visible = False
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(34, 22)
        Me.BindingNavigatorCountItem.Text = "di {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Numero totale di elementi"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Elimina"
        Me.BindingNavigatorDeleteItem.Visible = False
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Sposta in prima posizione"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Sposta indietro"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posizione"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posizione corrente"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Sposta avanti"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Sposta in ultima posizione"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(554, 30)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 19)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Brani"
        '
        'bsBrani1
        '
        Me.bsBrani1.DataMember = "Brani1"
        Me.bsBrani1.DataSource = Me.DataSet1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(259, 26)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "EFFETTUARE UNA SELEZIONE"
        '
        'Brani1BindingSource
        '
        Me.Brani1BindingSource.DataMember = "Brani1"
        Me.Brani1BindingSource.DataSource = Me.DataSet11
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        Me.DataSet11.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'taBrani1
        '
        Me.taBrani1.ClearBeforeFill = True
        '
        'taCantanti1
        '
        Me.taCantanti1.ClearBeforeFill = True
        '
        'taLabelCopy1
        '
        Me.taLabelCopy1.ClearBeforeFill = True
        '
        'VW_dettaglioBraniTableAdapter
        '
        Me.VW_dettaglioBraniTableAdapter.ClearBeforeFill = True
        '
        'frmAnaCantanti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1182, 543)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmAnaCantanti"
        Me.Text = "ANAGRAFICA ARTISTI"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ElementiNonVisibili.ResumeLayout(False)
        Me.ElementiNonVisibili.PerformLayout()
        CType(Me.bsCantanti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsLabelCopy1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBrani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VWdettaglioBraniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bnCantanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnCantanti.ResumeLayout(False)
        Me.bnCantanti.PerformLayout()
        CType(Me.bsBrani1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Brani1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DataSet1 As Zalsanix.DataSet1
    Friend WithEvents bsBrani1 As System.Windows.Forms.BindingSource
    Friend WithEvents taBrani1 As Zalsanix.DataSet1TableAdapters.Brani1TableAdapter
    Friend WithEvents bsCantanti1 As System.Windows.Forms.BindingSource
    Friend WithEvents taCantanti1 As Zalsanix.DataSet1TableAdapters.Cantanti1TableAdapter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bnCantanti As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCodComune As System.Windows.Forms.TextBox
    Friend WithEvents txtCodFiscNascosto As System.Windows.Forms.TextBox
    Friend WithEvents GridBrani As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GridLC As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents bsLabelCopy1 As System.Windows.Forms.BindingSource
    Friend WithEvents taLabelCopy1 As Zalsanix.DataSet1TableAdapters.LabelCopy1TableAdapter
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSesso As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtData As C1.Win.C1Input.C1DateEdit
    Friend WithEvents UcComuneNasc As FeniceUC.ucListaComuni
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCodiceFiscale As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents txtCognome As System.Windows.Forms.TextBox
    Friend WithEvents txtNomedarte As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTipo As System.Windows.Forms.TextBox
    Friend WithEvents txtDataMod As System.Windows.Forms.TextBox
    Friend WithEvents txtUtente As System.Windows.Forms.TextBox
    Friend WithEvents DataSet11 As DataSet1
    Friend WithEvents Brani1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ElementiNonVisibili As System.Windows.Forms.GroupBox
    Friend WithEvents DataSet2 As DataSet2
    Friend WithEvents VWdettaglioBraniBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VW_dettaglioBraniTableAdapter As DataSet2TableAdapters.VW_dettaglioBraniTableAdapter

End Class
