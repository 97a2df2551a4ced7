<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnaBrani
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnaBrani))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GridStorico = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.VWStoricoBraniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New Zalsanix.DataSet2
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ElementiNascosti = New System.Windows.Forms.GroupBox
        Me.txtUtente = New System.Windows.Forms.TextBox
        Me.bsBrani1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Zalsanix.DataSet1
        Me.txtTipo = New System.Windows.Forms.TextBox
        Me.txtDataMod = New System.Windows.Forms.TextBox
        Me.DataRegistrazione = New C1.Win.C1Input.C1DateEdit
        Me.txtISRC = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTitolo = New System.Windows.Forms.TextBox
        Me.cbDisabilita = New C1.Win.C1Input.C1CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.bnBrani = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Label4 = New System.Windows.Forms.Label
        Me.GridLabelCopy = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.bsLabelCopyBraniGriglia = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label5 = New System.Windows.Forms.Label
        Me.GridCantanti = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.bsCantantiGriglia = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.taBrani1 = New Zalsanix.DataSet1TableAdapters.Brani1TableAdapter
        Me.taLabelCopyBraniGriglia = New Zalsanix.DataSet1TableAdapters.LabelCopyBraniGrigliaTableAdapter
        Me.taCantantiGriglia = New Zalsanix.DataSet1TableAdapters.CantantiGrigliaTableAdapter
        Me.VW_StoricoBraniTableAdapter = New Zalsanix.DataSet2TableAdapters.VW_StoricoBraniTableAdapter
        Me.Panel1.SuspendLayout()
        CType(Me.GridStorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VWStoricoBraniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ElementiNascosti.SuspendLayout()
        CType(Me.bsBrani1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataRegistrazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbDisabilita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bnBrani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnBrani.SuspendLayout()
        CType(Me.GridLabelCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsLabelCopyBraniGriglia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCantanti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsCantantiGriglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LemonChiffon
        Me.Panel1.Controls.Add(Me.GridStorico)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.bnBrani)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.GridLabelCopy)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.GridCantanti)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1251, 536)
        Me.Panel1.TabIndex = 45
        '
        'GridStorico
        '
        Me.GridStorico.ColumnInfo = resources.GetString("GridStorico.ColumnInfo")
        Me.GridStorico.DataSource = Me.VWStoricoBraniBindingSource
        Me.GridStorico.Location = New System.Drawing.Point(8, 188)
        Me.GridStorico.Name = "GridStorico"
        Me.GridStorico.Rows.Count = 1
        Me.GridStorico.Rows.DefaultSize = 26
        Me.GridStorico.Size = New System.Drawing.Size(507, 112)
        Me.GridStorico.TabIndex = 61
        '
        'VWStoricoBraniBindingSource
        '
        Me.VWStoricoBraniBindingSource.DataMember = "VW_StoricoBrani"
        Me.VWStoricoBraniBindingSource.DataSource = Me.DataSet2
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
        Me.Label8.Location = New System.Drawing.Point(8, 25)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 19)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "Brano"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ElementiNascosti)
        Me.GroupBox1.Controls.Add(Me.DataRegistrazione)
        Me.GroupBox1.Controls.Add(Me.txtISRC)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtTitolo)
        Me.GroupBox1.Controls.Add(Me.cbDisabilita)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(8, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(508, 118)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        '
        'ElementiNascosti
        '
        Me.ElementiNascosti.Controls.Add(Me.txtUtente)
        Me.ElementiNascosti.Controls.Add(Me.txtTipo)
        Me.ElementiNascosti.Controls.Add(Me.txtDataMod)
        Me.ElementiNascosti.Location = New System.Drawing.Point(-500, 42)
        Me.ElementiNascosti.Name = "ElementiNascosti"
        Me.ElementiNascosti.Size = New System.Drawing.Size(200, 100)
        Me.ElementiNascosti.TabIndex = 57
        Me.ElementiNascosti.TabStop = False
        Me.ElementiNascosti.Text = "GroupBox2"
        '
        'txtUtente
        '
        Me.txtUtente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUtente.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBrani1, "IDUtente", True))
        Me.txtUtente.Location = New System.Drawing.Point(29, 34)
        Me.txtUtente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtUtente.MaxLength = 12
        Me.txtUtente.Name = "txtUtente"
        Me.txtUtente.Size = New System.Drawing.Size(28, 27)
        Me.txtUtente.TabIndex = 54
        Me.txtUtente.TabStop = False
        '
        'bsBrani1
        '
        Me.bsBrani1.DataMember = "Brani1"
        Me.bsBrani1.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtTipo
        '
        Me.txtTipo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTipo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBrani1, "Tipo_Acquisizione", True))
        Me.txtTipo.Location = New System.Drawing.Point(101, 34)
        Me.txtTipo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTipo.MaxLength = 12
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.Size = New System.Drawing.Size(28, 27)
        Me.txtTipo.TabIndex = 56
        Me.txtTipo.TabStop = False
        '
        'txtDataMod
        '
        Me.txtDataMod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataMod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBrani1, "Data_Modifica", True))
        Me.txtDataMod.Location = New System.Drawing.Point(65, 34)
        Me.txtDataMod.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDataMod.MaxLength = 12
        Me.txtDataMod.Name = "txtDataMod"
        Me.txtDataMod.Size = New System.Drawing.Size(28, 27)
        Me.txtDataMod.TabIndex = 55
        Me.txtDataMod.TabStop = False
        '
        'DataRegistrazione
        '
        Me.DataRegistrazione.AllowSpinLoop = False
        Me.DataRegistrazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataRegistrazione.Calendar.DayNameLength = 1
        Me.DataRegistrazione.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bsBrani1, "Data", True))
        Me.DataRegistrazione.DisplayFormat.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.DataRegistrazione.DisplayFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.DataRegistrazione.EditFormat.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.DataRegistrazione.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.DataRegistrazione.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.DataRegistrazione.Location = New System.Drawing.Point(150, 85)
        Me.DataRegistrazione.Name = "DataRegistrazione"
        Me.DataRegistrazione.Size = New System.Drawing.Size(145, 25)
        Me.DataRegistrazione.TabIndex = 2
        Me.DataRegistrazione.Tag = Nothing
        Me.DataRegistrazione.VisibleButtons = CType(2, C1.Win.C1Input.DropDownControlButtonFlags)
        '
        'txtISRC
        '
        Me.txtISRC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtISRC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtISRC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBrani1, "ISRC", True))
        Me.txtISRC.Enabled = False
        Me.txtISRC.Location = New System.Drawing.Point(150, 16)
        Me.txtISRC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtISRC.MaxLength = 12
        Me.txtISRC.Name = "txtISRC"
        Me.txtISRC.Size = New System.Drawing.Size(173, 27)
        Me.txtISRC.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 19)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "ISRC*"
        '
        'txtTitolo
        '
        Me.txtTitolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTitolo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTitolo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBrani1, "Titolo", True))
        Me.txtTitolo.Location = New System.Drawing.Point(150, 50)
        Me.txtTitolo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTitolo.MaxLength = 100
        Me.txtTitolo.Name = "txtTitolo"
        Me.txtTitolo.Size = New System.Drawing.Size(327, 27)
        Me.txtTitolo.TabIndex = 1
        '
        'cbDisabilita
        '
        Me.cbDisabilita.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cbDisabilita.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bsBrani1, "IgnoraElaborazione", True))
        Me.cbDisabilita.Location = New System.Drawing.Point(314, 82)
        Me.cbDisabilita.Name = "cbDisabilita"
        Me.cbDisabilita.Size = New System.Drawing.Size(193, 33)
        Me.cbDisabilita.TabIndex = 3
        Me.cbDisabilita.Text = "Escludi dall'elaborazione"
        Me.cbDisabilita.UseVisualStyleBackColor = False
        Me.cbDisabilita.Value = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 87)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 19)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Data registrazione*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 52)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 19)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "Titolo"
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 165)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(155, 19)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Rilevazioni di vendita"
        '
        'bnBrani
        '
        Me.bnBrani.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.bnBrani.BindingSource = Me.bsBrani1
        Me.bnBrani.CountItem = Me.BindingNavigatorCountItem
        Me.bnBrani.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.bnBrani.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.bnBrani.Location = New System.Drawing.Point(0, 0)
        Me.bnBrani.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnBrani.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnBrani.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnBrani.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnBrani.Name = "bnBrani"
        Me.bnBrani.PositionItem = Me.BindingNavigatorPositionItem
        Me.bnBrani.Size = New System.Drawing.Size(1251, 25)
        Me.bnBrani.TabIndex = 55
        Me.bnBrani.Text = "BindingNavigator1"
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
        Me.BindingNavigatorPositionItem.Enabled = False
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
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 303)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 19)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "Label Copy"
        '
        'GridLabelCopy
        '
        Me.GridLabelCopy.AllowEditing = False
        Me.GridLabelCopy.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridLabelCopy.AutoResize = True
        Me.GridLabelCopy.ColumnInfo = resources.GetString("GridLabelCopy.ColumnInfo")
        Me.GridLabelCopy.DataSource = Me.bsLabelCopyBraniGriglia
        Me.GridLabelCopy.Location = New System.Drawing.Point(8, 327)
        Me.GridLabelCopy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridLabelCopy.Name = "GridLabelCopy"
        Me.GridLabelCopy.Rows.Count = 1
        Me.GridLabelCopy.Rows.DefaultSize = 26
        Me.GridLabelCopy.Size = New System.Drawing.Size(1225, 204)
        Me.GridLabelCopy.StyleInfo = resources.GetString("GridLabelCopy.StyleInfo")
        Me.GridLabelCopy.TabIndex = 53
        Me.GridLabelCopy.TabStop = False
        '
        'bsLabelCopyBraniGriglia
        '
        Me.bsLabelCopyBraniGriglia.DataMember = "LabelCopyBraniGriglia"
        Me.bsLabelCopyBraniGriglia.DataSource = Me.DataSet1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(524, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 19)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Artisti"
        '
        'GridCantanti
        '
        Me.GridCantanti.AllowEditing = False
        Me.GridCantanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridCantanti.AutoResize = True
        Me.GridCantanti.ColumnInfo = resources.GetString("GridCantanti.ColumnInfo")
        Me.GridCantanti.DataSource = Me.bsCantantiGriglia
        Me.GridCantanti.Location = New System.Drawing.Point(528, 49)
        Me.GridCantanti.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridCantanti.Name = "GridCantanti"
        Me.GridCantanti.Rows.Count = 1
        Me.GridCantanti.Rows.DefaultSize = 26
        Me.GridCantanti.Size = New System.Drawing.Size(705, 251)
        Me.GridCantanti.StyleInfo = resources.GetString("GridCantanti.StyleInfo")
        Me.GridCantanti.TabIndex = 51
        Me.GridCantanti.TabStop = False
        '
        'bsCantantiGriglia
        '
        Me.bsCantantiGriglia.DataMember = "CantantiGriglia"
        Me.bsCantantiGriglia.DataSource = Me.DataSet1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(259, 26)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "EFFETTUARE UNA SELEZIONE"
        '
        'taBrani1
        '
        Me.taBrani1.ClearBeforeFill = True
        '
        'taLabelCopyBraniGriglia
        '
        Me.taLabelCopyBraniGriglia.ClearBeforeFill = True
        '
        'taCantantiGriglia
        '
        Me.taCantantiGriglia.ClearBeforeFill = True
        '
        'VW_StoricoBraniTableAdapter
        '
        Me.VW_StoricoBraniTableAdapter.ClearBeforeFill = True
        '
        'frmAnaBrani
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1251, 536)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAnaBrani"
        Me.Text = "ANAGRAFICA BRANI"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GridStorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VWStoricoBraniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ElementiNascosti.ResumeLayout(False)
        Me.ElementiNascosti.PerformLayout()
        CType(Me.bsBrani1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataRegistrazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbDisabilita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bnBrani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnBrani.ResumeLayout(False)
        Me.bnBrani.PerformLayout()
        CType(Me.GridLabelCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsLabelCopyBraniGriglia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCantanti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsCantantiGriglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bsBrani1 As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As Zalsanix.DataSet1
    Friend WithEvents taBrani1 As Zalsanix.DataSet1TableAdapters.Brani1TableAdapter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bnBrani As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GridLabelCopy As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CantantiBraniCantantiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BraniCantantiTableAdapter As Zalsanix.DataSet1TableAdapters.BraniCantantiTableAdapter
    Friend WithEvents LabelCopy1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Cantanti1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents bsLabelCopyBraniGriglia As System.Windows.Forms.BindingSource
    Friend WithEvents taLabelCopyBraniGriglia As Zalsanix.DataSet1TableAdapters.LabelCopyBraniGrigliaTableAdapter
    Friend WithEvents bsCantantiGriglia As System.Windows.Forms.BindingSource
    Friend WithEvents taCantantiGriglia As Zalsanix.DataSet1TableAdapters.CantantiGrigliaTableAdapter
    Friend WithEvents GridCantanti As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataRegistrazione As C1.Win.C1Input.C1DateEdit
    Friend WithEvents txtISRC As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTitolo As System.Windows.Forms.TextBox
    Friend WithEvents cbDisabilita As C1.Win.C1Input.C1CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTipo As System.Windows.Forms.TextBox
    Friend WithEvents txtDataMod As System.Windows.Forms.TextBox
    Friend WithEvents txtUtente As System.Windows.Forms.TextBox
    Friend WithEvents ElementiNascosti As System.Windows.Forms.GroupBox
    Friend WithEvents DataSet2 As Zalsanix.DataSet2
    Friend WithEvents VWStoricoBraniBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VW_StoricoBraniTableAdapter As Zalsanix.DataSet2TableAdapters.VW_StoricoBraniTableAdapter
    Friend WithEvents GridStorico As C1.Win.C1FlexGrid.C1FlexGrid
End Class
