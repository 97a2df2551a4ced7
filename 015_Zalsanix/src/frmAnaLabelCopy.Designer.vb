<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnaLabelCopy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnaLabelCopy))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GridRilevazioni = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.StoricoBraniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New Zalsanix.DataSet2()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ElementiNascosti = New System.Windows.Forms.GroupBox()
        Me.txtTipo = New System.Windows.Forms.TextBox()
        Me.bsLabelCopy1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Zalsanix.DataSet1()
        Me.txtDataMod = New System.Windows.Forms.TextBox()
        Me.txtUtente = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.bsTipiSupporto = New System.Windows.Forms.BindingSource(Me.components)
        Me.C1DateEdit1 = New C1.Win.C1Input.C1DateEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTitolo = New System.Windows.Forms.TextBox()
        Me.txtCodLCopy = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bnLCopy = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.GridBrani = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.bsBrani1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GridCantanti = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.bsCantantiGriglia = New System.Windows.Forms.BindingSource(Me.components)
        Me.taLabelCopy1 = New Zalsanix.DataSet1TableAdapters.LabelCopy1TableAdapter()
        Me.taBrani1 = New Zalsanix.DataSet1TableAdapters.Brani1TableAdapter()
        Me.taCantantiGriglia = New Zalsanix.DataSet1TableAdapters.CantantiGrigliaTableAdapter()
        Me.taTipi_Supporto = New Zalsanix.DataSet1TableAdapters.Tipi_SupportoTableAdapter()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.StoricoBraniTableAdapter = New Zalsanix.DataSet2TableAdapters.StoricoBraniTableAdapter()
        Me.Panel1.SuspendLayout()
        CType(Me.GridRilevazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoricoBraniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ElementiNascosti.SuspendLayout()
        CType(Me.bsLabelCopy1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsTipiSupporto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bnLCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnLCopy.SuspendLayout()
        CType(Me.GridBrani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsBrani1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCantanti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsCantantiGriglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.GridRilevazioni)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.bnLCopy)
        Me.Panel1.Controls.Add(Me.GridBrani)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.GridCantanti)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1098, 498)
        Me.Panel1.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 207)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 19)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Rilevazioni"
        '
        'GridRilevazioni
        '
        Me.GridRilevazioni.AllowEditing = False
        Me.GridRilevazioni.AutoResize = True
        Me.GridRilevazioni.ColumnInfo = resources.GetString("GridRilevazioni.ColumnInfo")
        Me.GridRilevazioni.DataSource = Me.StoricoBraniBindingSource
        Me.GridRilevazioni.Location = New System.Drawing.Point(14, 231)
        Me.GridRilevazioni.Name = "GridRilevazioni"
        Me.GridRilevazioni.Rows.Count = 1
        Me.GridRilevazioni.Rows.DefaultSize = 26
        Me.GridRilevazioni.Size = New System.Drawing.Size(644, 125)
        Me.GridRilevazioni.TabIndex = 52
        Me.GridRilevazioni.TabStop = False
        '
        'StoricoBraniBindingSource
        '
        Me.StoricoBraniBindingSource.DataMember = "StoricoBrani"
        Me.StoricoBraniBindingSource.DataSource = Me.DataSet2
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 33)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 19)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "Label Copy"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ElementiNascosti)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.C1DateEdit1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtTitolo)
        Me.GroupBox1.Controls.Add(Me.txtCodLCopy)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(644, 150)
        Me.GroupBox1.TabIndex = 50
        Me.GroupBox1.TabStop = False
        '
        'ElementiNascosti
        '
        Me.ElementiNascosti.Controls.Add(Me.txtTipo)
        Me.ElementiNascosti.Controls.Add(Me.txtDataMod)
        Me.ElementiNascosti.Controls.Add(Me.txtUtente)
        Me.ElementiNascosti.Location = New System.Drawing.Point(-500, 18)
        Me.ElementiNascosti.Name = "ElementiNascosti"
        Me.ElementiNascosti.Size = New System.Drawing.Size(200, 100)
        Me.ElementiNascosti.TabIndex = 53
        Me.ElementiNascosti.TabStop = False
        Me.ElementiNascosti.Text = "GroupBox2"
        '
        'txtTipo
        '
        Me.txtTipo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTipo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsLabelCopy1, "Tipo_Acquisizione", True))
        Me.txtTipo.Location = New System.Drawing.Point(99, 45)
        Me.txtTipo.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtTipo.MaxLength = 20
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.Size = New System.Drawing.Size(32, 27)
        Me.txtTipo.TabIndex = 51
        Me.txtTipo.TabStop = False
        '
        'bsLabelCopy1
        '
        Me.bsLabelCopy1.DataMember = "LabelCopy1"
        Me.bsLabelCopy1.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtDataMod
        '
        Me.txtDataMod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataMod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsLabelCopy1, "Data_Modifica", True))
        Me.txtDataMod.Location = New System.Drawing.Point(57, 45)
        Me.txtDataMod.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtDataMod.MaxLength = 20
        Me.txtDataMod.Name = "txtDataMod"
        Me.txtDataMod.Size = New System.Drawing.Size(32, 27)
        Me.txtDataMod.TabIndex = 52
        Me.txtDataMod.TabStop = False
        '
        'txtUtente
        '
        Me.txtUtente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUtente.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsLabelCopy1, "IDUtente", True))
        Me.txtUtente.Location = New System.Drawing.Point(15, 45)
        Me.txtUtente.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtUtente.MaxLength = 20
        Me.txtUtente.Name = "txtUtente"
        Me.txtUtente.Size = New System.Drawing.Size(32, 27)
        Me.txtUtente.TabIndex = 50
        Me.txtUtente.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.bsLabelCopy1, "TipoSupporto", True))
        Me.ComboBox1.DataSource = Me.bsTipiSupporto
        Me.ComboBox1.DisplayMember = "Descrizione"
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(171, 114)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(319, 27)
        Me.ComboBox1.TabIndex = 3
        Me.ComboBox1.ValueMember = "Codice"
        '
        'bsTipiSupporto
        '
        Me.bsTipiSupporto.DataMember = "Tipi_Supporto"
        Me.bsTipiSupporto.DataSource = Me.DataSet1
        '
        'C1DateEdit1
        '
        Me.C1DateEdit1.AllowSpinLoop = False
        Me.C1DateEdit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1DateEdit1.Calendar.DayNameLength = 1
        Me.C1DateEdit1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bsLabelCopy1, "Data", True))
        Me.C1DateEdit1.DisplayFormat.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.C1DateEdit1.DisplayFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.C1DateEdit1.EditFormat.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.C1DateEdit1.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.C1DateEdit1.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.C1DateEdit1.Location = New System.Drawing.Point(171, 83)
        Me.C1DateEdit1.Name = "C1DateEdit1"
        Me.C1DateEdit1.Size = New System.Drawing.Size(104, 25)
        Me.C1DateEdit1.TabIndex = 2
        Me.C1DateEdit1.Tag = Nothing
        Me.C1DateEdit1.VisibleButtons = CType(2, C1.Win.C1Input.DropDownControlButtonFlags)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 118)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 19)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "Tipo Supporto"
        '
        'txtTitolo
        '
        Me.txtTitolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTitolo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTitolo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsLabelCopy1, "Titolo", True))
        Me.txtTitolo.Location = New System.Drawing.Point(171, 50)
        Me.txtTitolo.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtTitolo.MaxLength = 100
        Me.txtTitolo.Name = "txtTitolo"
        Me.txtTitolo.Size = New System.Drawing.Size(319, 27)
        Me.txtTitolo.TabIndex = 1
        '
        'txtCodLCopy
        '
        Me.txtCodLCopy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodLCopy.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodLCopy.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsLabelCopy1, "CodLabelCopy", True))
        Me.txtCodLCopy.Enabled = False
        Me.txtCodLCopy.Location = New System.Drawing.Point(171, 18)
        Me.txtCodLCopy.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtCodLCopy.MaxLength = 20
        Me.txtCodLCopy.Name = "txtCodLCopy"
        Me.txtCodLCopy.Size = New System.Drawing.Size(189, 27)
        Me.txtCodLCopy.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 86)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 19)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Data registrazione"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 19)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Codice Label Copy*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 54)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 19)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Titolo"
        '
        'bnLCopy
        '
        Me.bnLCopy.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.bnLCopy.BindingSource = Me.bsLabelCopy1
        Me.bnLCopy.CountItem = Me.BindingNavigatorCountItem
        Me.bnLCopy.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.bnLCopy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.bnLCopy.Location = New System.Drawing.Point(0, 0)
        Me.bnLCopy.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnLCopy.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnLCopy.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnLCopy.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnLCopy.Name = "bnLCopy"
        Me.bnLCopy.PositionItem = Me.BindingNavigatorPositionItem
        Me.bnLCopy.Size = New System.Drawing.Size(1098, 25)
        Me.bnLCopy.TabIndex = 47
        Me.bnLCopy.Text = "bnCantanti"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Aggiungi nuovo"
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
        'GridBrani
        '
        Me.GridBrani.AllowEditing = False
        Me.GridBrani.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridBrani.AutoResize = True
        Me.GridBrani.ColumnInfo = resources.GetString("GridBrani.ColumnInfo")
        Me.GridBrani.DataSource = Me.bsBrani1
        Me.GridBrani.Location = New System.Drawing.Point(666, 57)
        Me.GridBrani.Name = "GridBrani"
        Me.GridBrani.Rows.Count = 1
        Me.GridBrani.Rows.DefaultSize = 26
        Me.GridBrani.Size = New System.Drawing.Size(420, 433)
        Me.GridBrani.TabIndex = 49
        Me.GridBrani.TabStop = False
        '
        'bsBrani1
        '
        Me.bsBrani1.DataMember = "Brani1"
        Me.bsBrani1.DataSource = Me.DataSet1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(662, 33)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 19)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Brani"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 362)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 19)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Artisti"
        '
        'GridCantanti
        '
        Me.GridCantanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridCantanti.AutoResize = True
        Me.GridCantanti.ColumnInfo = resources.GetString("GridCantanti.ColumnInfo")
        Me.GridCantanti.DataSource = Me.bsCantantiGriglia
        Me.GridCantanti.Location = New System.Drawing.Point(14, 386)
        Me.GridCantanti.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.GridCantanti.Name = "GridCantanti"
        Me.GridCantanti.Rows.Count = 1
        Me.GridCantanti.Rows.DefaultSize = 26
        Me.GridCantanti.Size = New System.Drawing.Size(644, 104)
        Me.GridCantanti.TabIndex = 43
        Me.GridCantanti.TabStop = False
        '
        'bsCantantiGriglia
        '
        Me.bsCantantiGriglia.DataMember = "CantantiGriglia"
        Me.bsCantantiGriglia.DataSource = Me.DataSet1
        '
        'taLabelCopy1
        '
        Me.taLabelCopy1.ClearBeforeFill = True
        '
        'taBrani1
        '
        Me.taBrani1.ClearBeforeFill = True
        '
        'taCantantiGriglia
        '
        Me.taCantantiGriglia.ClearBeforeFill = True
        '
        'taTipi_Supporto
        '
        Me.taTipi_Supporto.ClearBeforeFill = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(259, 26)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "EFFETTUARE UNA SELEZIONE"
        '
        'StoricoBraniTableAdapter
        '
        Me.StoricoBraniTableAdapter.ClearBeforeFill = True
        '
        'frmAnaLabelCopy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 498)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label7)
        Me.Font = New System.Drawing.Font("Arial Narrow", 11.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmAnaLabelCopy"
        Me.Text = "ANAGRAFICA LABEL COPY"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GridRilevazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoricoBraniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ElementiNascosti.ResumeLayout(False)
        Me.ElementiNascosti.PerformLayout()
        CType(Me.bsLabelCopy1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsTipiSupporto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bnLCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnLCopy.ResumeLayout(False)
        Me.bnLCopy.PerformLayout()
        CType(Me.GridBrani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsBrani1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCantanti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsCantantiGriglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bsLabelCopy1 As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As Zalsanix.DataSet1
    Friend WithEvents taLabelCopy1 As Zalsanix.DataSet1TableAdapters.LabelCopy1TableAdapter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bnLCopy As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GridCantanti As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GridBrani As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents bsBrani1 As System.Windows.Forms.BindingSource
    Friend WithEvents taBrani1 As Zalsanix.DataSet1TableAdapters.Brani1TableAdapter
    Friend WithEvents bsCantantiGriglia As System.Windows.Forms.BindingSource
    Friend WithEvents taCantantiGriglia As Zalsanix.DataSet1TableAdapters.CantantiGrigliaTableAdapter
    Friend WithEvents bsTipiSupporto As System.Windows.Forms.BindingSource
    Friend WithEvents taTipi_Supporto As Zalsanix.DataSet1TableAdapters.Tipi_SupportoTableAdapter
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents C1DateEdit1 As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTitolo As System.Windows.Forms.TextBox
    Friend WithEvents txtCodLCopy As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GridRilevazioni As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents txtDataMod As System.Windows.Forms.TextBox
    Friend WithEvents txtTipo As System.Windows.Forms.TextBox
    Friend WithEvents txtUtente As System.Windows.Forms.TextBox
    Friend WithEvents ElementiNascosti As System.Windows.Forms.GroupBox
    Friend WithEvents DataSet2 As Zalsanix.DataSet2
    Friend WithEvents StoricoBraniBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StoricoBraniTableAdapter As Zalsanix.DataSet2TableAdapters.StoricoBraniTableAdapter
End Class
