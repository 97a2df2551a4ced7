Imports FastColoredTextBoxNS
Imports System.IO
Imports System.Text
Imports C1.Win.C1FlexGrid
Partial Class GestioneFormule
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Windows Form Designer
    'Può essere modificata in Windows Form Designer.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestioneFormule))
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.fctbCodice = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.fgErrori = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.fctbDescrizione = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tabEditor = New System.Windows.Forms.TabControl()
        Me.Testata = New System.Windows.Forms.TabPage()
        Me.pnlProtezione = New System.Windows.Forms.GroupBox()
        Me.txtProtezione = New System.Windows.Forms.RichTextBox()
        Me.ZSCaTeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me._Z_ScaTe = New Galrira._Z_ScaTe()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtAnnotazioni = New System.Windows.Forms.RichTextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbTFR = New System.Windows.Forms.ComboBox()
        Me.TtabSCTFRBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AppGen1 = New Galrira.AppGen()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.TtabSCTipoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmbIRPEF = New System.Windows.Forms.ComboBox()
        Me.TtabSCIRPEFBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmbINPS = New System.Windows.Forms.ComboBox()
        Me.TtabSCINPSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtDataUltimaMod = New System.Windows.Forms.TextBox()
        Me.txtTipoMod = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtUtenteUltimaMod = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtEroganteOrigine = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbTot10 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbTot09 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbTot08 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbTot07 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbTot06 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbTot05 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmbTot04 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbTot03 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbTot02 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmbTot01 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbDP1210 = New System.Windows.Forms.ComboBox()
        Me.tipiTot210 = New System.Windows.Forms.BindingSource(Me.components)
        Me.AppGen = New Galrira.AppGen()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbDP1209 = New System.Windows.Forms.ComboBox()
        Me.tipiTot209 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbDP1208 = New System.Windows.Forms.ComboBox()
        Me.tipiTot208 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbDP1207 = New System.Windows.Forms.ComboBox()
        Me.tipiTot207 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbDP1206 = New System.Windows.Forms.ComboBox()
        Me.tipiTot206 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbDP1205 = New System.Windows.Forms.ComboBox()
        Me.tipiTot205 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbDP1204 = New System.Windows.Forms.ComboBox()
        Me.tipiTot204 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbDP1203 = New System.Windows.Forms.ComboBox()
        Me.tipiTot203 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbDP1202 = New System.Windows.Forms.ComboBox()
        Me.tipiTot202 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbDP1201 = New System.Windows.Forms.ComboBox()
        Me.TipiTot201 = New System.Windows.Forms.BindingSource(Me.components)
        Me.groupVarie = New System.Windows.Forms.GroupBox()
        Me.clbVarie = New System.Windows.Forms.CheckedListBox()
        Me.groupInibizioni = New System.Windows.Forms.GroupBox()
        Me.clbInibizioni = New System.Windows.Forms.CheckedListBox()
        Me.groupQualifiche = New System.Windows.Forms.GroupBox()
        Me.lblSeleziona = New System.Windows.Forms.Label()
        Me.btmQualificheSelectAll = New System.Windows.Forms.Button()
        Me.clbQualifiche = New System.Windows.Forms.CheckedListBox()
        Me.Istruzioni = New System.Windows.Forms.TabPage()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.tsButtonOpen = New System.Windows.Forms.ToolStripButton()
        Me.tsButtonSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsButtonReplace = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.cbNumVoce = New System.Windows.Forms.ComboBox()
        Me.cbErogante = New System.Windows.Forms.ComboBox()
        Me.cbDescVoce = New System.Windows.Forms.ComboBox()
        Me.AppEroGF = New Galrira.AppEro()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ts_sincroDB = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ts_sourceDB = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Ts_File = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsi_NuovaVoce = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsi_Salva = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsdToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsi_esportaInFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsi_EsportaGruppoInFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsi_importaDaFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsi_ImportaGruppoDaFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsdToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.tsi_Esci = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts_modifica = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CercaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SostituisciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsdToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EliminaVoceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.G_AnaErogTableAdapter = New Galrira.AppEroTableAdapters.G_AnaErogTableAdapter()
        Me.TipiTotTableAdapter = New Galrira.AppGenTableAdapters.tipiTotTableAdapter()
        Me.T_TabSCTipoTableAdapter = New Galrira.AppGenTableAdapters.T_TabSCTipoTableAdapter()
        Me.T_TabSCINPSTableAdapter = New Galrira.AppGenTableAdapters.T_TabSCINPSTableAdapter()
        Me.T_TabSCIRPEFTableAdapter = New Galrira.AppGenTableAdapters.T_TabSCIRPEFTableAdapter()
        Me.T_TabSCTFRTableAdapter = New Galrira.AppGenTableAdapters.T_TabSCTFRTableAdapter()
        Me.Z_SCaRiTableAdapter = New Galrira.AppEroTableAdapters.Z_SCaRiTableAdapter()
        Me.Z_SCaTeTableAdapter = New Galrira._Z_ScaTeTableAdapters.Z_SCaTeTableAdapter()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.fctbCodice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fgErrori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fctbDescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEditor.SuspendLayout()
        Me.Testata.SuspendLayout()
        Me.pnlProtezione.SuspendLayout()
        CType(Me.ZSCaTeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Z_ScaTe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TtabSCTFRBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppGen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TtabSCTipoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TtabSCIRPEFBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TtabSCINPSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.tipiTot210, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppGen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tipiTot209, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tipiTot208, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tipiTot207, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tipiTot206, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tipiTot205, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tipiTot204, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tipiTot203, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tipiTot202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipiTot201, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupVarie.SuspendLayout()
        Me.groupInibizioni.SuspendLayout()
        Me.groupQualifiche.SuspendLayout()
        Me.Istruzioni.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.AppEroGF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'FontDialog1
        '
        Me.FontDialog1.Color = System.Drawing.SystemColors.ControlText
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.fctbDescrizione)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainer1.Size = New System.Drawing.Size(1378, 426)
        Me.SplitContainer1.SplitterDistance = 947
        Me.SplitContainer1.SplitterWidth = 3
        Me.SplitContainer1.TabIndex = 8
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.fctbCodice)
        Me.SplitContainer2.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.fgErrori)
        Me.SplitContainer2.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainer2.Size = New System.Drawing.Size(947, 426)
        Me.SplitContainer2.SplitterDistance = 294
        Me.SplitContainer2.SplitterWidth = 5
        Me.SplitContainer2.TabIndex = 0
        '
        'fctbCodice
        '
        Me.fctbCodice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fctbCodice.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.fctbCodice.AutoIndent = False
        Me.fctbCodice.AutoIndentChars = False
        Me.fctbCodice.AutoIndentCharsPatterns = ""
        Me.fctbCodice.AutoIndentExistingLines = False
        Me.fctbCodice.AutoScrollMinSize = New System.Drawing.Size(27, 17)
        Me.fctbCodice.BackBrush = Nothing
        Me.fctbCodice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fctbCodice.CharHeight = 17
        Me.fctbCodice.CharWidth = 8
        Me.fctbCodice.CommentPrefix = "'"
        Me.fctbCodice.CurrentLineColor = System.Drawing.Color.DarkGray
        Me.fctbCodice.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fctbCodice.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.fctbCodice.Font = New System.Drawing.Font("Consolas", 11.25!)
        Me.fctbCodice.IsReplaceMode = False
        Me.fctbCodice.Location = New System.Drawing.Point(5, 3)
        Me.fctbCodice.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.fctbCodice.Name = "fctbCodice"
        Me.fctbCodice.Paddings = New System.Windows.Forms.Padding(0)
        Me.fctbCodice.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fctbCodice.ServiceColors = CType(resources.GetObject("fctbCodice.ServiceColors"), FastColoredTextBoxNS.ServiceColors)
        Me.fctbCodice.Size = New System.Drawing.Size(937, 286)
        Me.fctbCodice.TabIndex = 0
        Me.fctbCodice.TabStop = False
        Me.fctbCodice.Zoom = 100
        '
        'fgErrori
        '
        Me.fgErrori.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.fgErrori.AllowFiltering = True
        Me.fgErrori.AllowFreezing = C1.Win.C1FlexGrid.AllowFreezingEnum.Both
        Me.fgErrori.AllowMergingFixed = C1.Win.C1FlexGrid.AllowMergingEnum.None
        Me.fgErrori.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fgErrori.AutoClipboard = True
        Me.fgErrori.AutoGenerateColumns = False
        Me.fgErrori.AutoResize = True
        Me.fgErrori.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.fgErrori.ColumnInfo = resources.GetString("fgErrori.ColumnInfo")
        Me.fgErrori.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.fgErrori.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.fgErrori.Location = New System.Drawing.Point(0, 0)
        Me.fgErrori.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.fgErrori.Name = "fgErrori"
        Me.fgErrori.Rows.Count = 1
        Me.fgErrori.Rows.DefaultSize = 25
        Me.fgErrori.Size = New System.Drawing.Size(945, 101)
        Me.fgErrori.StyleInfo = resources.GetString("fgErrori.StyleInfo")
        Me.fgErrori.TabIndex = 0
        '
        'fctbDescrizione
        '
        Me.fctbDescrizione.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fctbDescrizione.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.fctbDescrizione.AutoIndent = False
        Me.fctbDescrizione.AutoIndentChars = False
        Me.fctbDescrizione.AutoIndentCharsPatterns = "^\s*[\w\.\(\)]+(\s=\s)[\w\.\(\)]+(<range>\')"
        Me.fctbDescrizione.AutoIndentExistingLines = False
        Me.fctbDescrizione.AutoScrollMinSize = New System.Drawing.Size(0, 17)
        Me.fctbDescrizione.BackBrush = Nothing
        Me.fctbDescrizione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fctbDescrizione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fctbDescrizione.CharHeight = 17
        Me.fctbDescrizione.CharWidth = 8
        Me.fctbDescrizione.CommentPrefix = "'"
        Me.fctbDescrizione.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fctbDescrizione.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.fctbDescrizione.Font = New System.Drawing.Font("Consolas", 11.0!)
        Me.fctbDescrizione.IsReplaceMode = False
        Me.fctbDescrizione.Location = New System.Drawing.Point(2, -1)
        Me.fctbDescrizione.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.fctbDescrizione.Name = "fctbDescrizione"
        Me.fctbDescrizione.Paddings = New System.Windows.Forms.Padding(0)
        Me.fctbDescrizione.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fctbDescrizione.ServiceColors = CType(resources.GetObject("fctbDescrizione.ServiceColors"), FastColoredTextBoxNS.ServiceColors)
        Me.fctbDescrizione.ShowLineNumbers = False
        Me.fctbDescrizione.Size = New System.Drawing.Size(439, 422)
        Me.fctbDescrizione.TabIndex = 1
        Me.fctbDescrizione.TabStop = False
        Me.fctbDescrizione.WordWrap = True
        Me.fctbDescrizione.Zoom = 100
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "function.png")
        Me.ImageList1.Images.SetKeyName(1, "tables1.png")
        Me.ImageList1.Images.SetKeyName(2, "data2.png")
        '
        'tabEditor
        '
        Me.tabEditor.AllowDrop = True
        Me.tabEditor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabEditor.Controls.Add(Me.Testata)
        Me.tabEditor.Controls.Add(Me.Istruzioni)
        Me.tabEditor.ItemSize = New System.Drawing.Size(140, 19)
        Me.tabEditor.Location = New System.Drawing.Point(0, 1)
        Me.tabEditor.MinimumSize = New System.Drawing.Size(737, 387)
        Me.tabEditor.Multiline = True
        Me.tabEditor.Name = "tabEditor"
        Me.tabEditor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabEditor.SelectedIndex = 0
        Me.tabEditor.Size = New System.Drawing.Size(1392, 459)
        Me.tabEditor.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabEditor.TabIndex = 10
        '
        'Testata
        '
        Me.Testata.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Testata.Controls.Add(Me.pnlProtezione)
        Me.Testata.Controls.Add(Me.GroupBox4)
        Me.Testata.Controls.Add(Me.GroupBox3)
        Me.Testata.Controls.Add(Me.GroupBox2)
        Me.Testata.Controls.Add(Me.GroupBox1)
        Me.Testata.Controls.Add(Me.groupVarie)
        Me.Testata.Controls.Add(Me.groupInibizioni)
        Me.Testata.Controls.Add(Me.groupQualifiche)
        Me.Testata.Location = New System.Drawing.Point(4, 23)
        Me.Testata.Name = "Testata"
        Me.Testata.Padding = New System.Windows.Forms.Padding(3)
        Me.Testata.Size = New System.Drawing.Size(1384, 432)
        Me.Testata.TabIndex = 1
        Me.Testata.Text = "Testata"
        Me.Testata.UseVisualStyleBackColor = True
        '
        'pnlProtezione
        '
        Me.pnlProtezione.Controls.Add(Me.txtProtezione)
        Me.pnlProtezione.ForeColor = System.Drawing.Color.Blue
        Me.pnlProtezione.Location = New System.Drawing.Point(779, 236)
        Me.pnlProtezione.Name = "pnlProtezione"
        Me.pnlProtezione.Size = New System.Drawing.Size(524, 185)
        Me.pnlProtezione.TabIndex = 19
        Me.pnlProtezione.TabStop = False
        Me.pnlProtezione.Text = "Motivo Protezione"
        '
        'txtProtezione
        '
        Me.txtProtezione.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txtProtezione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProtezione.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ZSCaTeBindingSource, "Protezione", True))
        Me.txtProtezione.Location = New System.Drawing.Point(9, 20)
        Me.txtProtezione.MaxLength = 255
        Me.txtProtezione.Name = "txtProtezione"
        Me.txtProtezione.Size = New System.Drawing.Size(509, 157)
        Me.txtProtezione.TabIndex = 1
        Me.txtProtezione.Text = ""
        '
        'ZSCaTeBindingSource
        '
        Me.ZSCaTeBindingSource.DataMember = "Z_SCaTe"
        Me.ZSCaTeBindingSource.DataSource = Me._Z_ScaTe
        '
        '_Z_ScaTe
        '
        Me._Z_ScaTe.DataSetName = "Z_ScaTe"
        Me._Z_ScaTe.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtAnnotazioni)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(779, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(524, 226)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Annotazioni"
        '
        'txtAnnotazioni
        '
        Me.txtAnnotazioni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAnnotazioni.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ZSCaTeBindingSource, "Annotazioni", True))
        Me.txtAnnotazioni.Location = New System.Drawing.Point(9, 22)
        Me.txtAnnotazioni.MaxLength = 1000
        Me.txtAnnotazioni.Name = "txtAnnotazioni"
        Me.txtAnnotazioni.Size = New System.Drawing.Size(509, 185)
        Me.txtAnnotazioni.TabIndex = 0
        Me.txtAnnotazioni.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtDescrizione)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.cmbTFR)
        Me.GroupBox3.Controls.Add(Me.cmbTipo)
        Me.GroupBox3.Controls.Add(Me.cmbIRPEF)
        Me.GroupBox3.Controls.Add(Me.cmbINPS)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(458, 161)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Generali"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Descrizione"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDescrizione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescrizione.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ZSCaTeBindingSource, "Devo", True))
        Me.txtDescrizione.Location = New System.Drawing.Point(105, 12)
        Me.txtDescrizione.MaxLength = 25
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(339, 26)
        Me.txtDescrizione.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tipo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 18)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "INPS"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 18)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "IRPEF"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 18)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "TFR"
        '
        'cmbTFR
        '
        Me.cmbTFR.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "TFRA", True))
        Me.cmbTFR.DataSource = Me.TtabSCTFRBindingSource
        Me.cmbTFR.DisplayMember = "Cod_Desc"
        Me.cmbTFR.FormattingEnabled = True
        Me.cmbTFR.Location = New System.Drawing.Point(105, 132)
        Me.cmbTFR.Name = "cmbTFR"
        Me.cmbTFR.Size = New System.Drawing.Size(339, 26)
        Me.cmbTFR.TabIndex = 12
        Me.cmbTFR.ValueMember = "Codice"
        '
        'TtabSCTFRBindingSource
        '
        Me.TtabSCTFRBindingSource.DataMember = "T_tabSCTFR"
        Me.TtabSCTFRBindingSource.DataSource = Me.AppGen1
        '
        'AppGen1
        '
        Me.AppGen1.DataSetName = "AppGen"
        Me.AppGen1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cmbTipo
        '
        Me.cmbTipo.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "Tipo", True))
        Me.cmbTipo.DataSource = Me.TtabSCTipoBindingSource
        Me.cmbTipo.DisplayMember = "Cod_Desc"
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Location = New System.Drawing.Point(105, 42)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(339, 26)
        Me.cmbTipo.TabIndex = 9
        Me.cmbTipo.ValueMember = "Codice"
        '
        'TtabSCTipoBindingSource
        '
        Me.TtabSCTipoBindingSource.DataMember = "T_tabSCTipo"
        Me.TtabSCTipoBindingSource.DataSource = Me.AppGen1
        '
        'cmbIRPEF
        '
        Me.cmbIRPEF.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "IRPE", True))
        Me.cmbIRPEF.DataSource = Me.TtabSCIRPEFBindingSource
        Me.cmbIRPEF.DisplayMember = "Cod_Desc"
        Me.cmbIRPEF.FormattingEnabled = True
        Me.cmbIRPEF.Location = New System.Drawing.Point(105, 102)
        Me.cmbIRPEF.Name = "cmbIRPEF"
        Me.cmbIRPEF.Size = New System.Drawing.Size(339, 26)
        Me.cmbIRPEF.TabIndex = 11
        Me.cmbIRPEF.ValueMember = "Codice"
        '
        'TtabSCIRPEFBindingSource
        '
        Me.TtabSCIRPEFBindingSource.DataMember = "T_tabSCIRPEF"
        Me.TtabSCIRPEFBindingSource.DataSource = Me.AppGen1
        '
        'cmbINPS
        '
        Me.cmbINPS.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "INPS", True))
        Me.cmbINPS.DataSource = Me.TtabSCINPSBindingSource
        Me.cmbINPS.DisplayMember = "Cod_Desc"
        Me.cmbINPS.FormattingEnabled = True
        Me.cmbINPS.Location = New System.Drawing.Point(105, 72)
        Me.cmbINPS.Name = "cmbINPS"
        Me.cmbINPS.Size = New System.Drawing.Size(339, 26)
        Me.cmbINPS.TabIndex = 10
        Me.cmbINPS.ValueMember = "Codice"
        '
        'TtabSCINPSBindingSource
        '
        Me.TtabSCINPSBindingSource.DataMember = "T_tabSCINPS"
        Me.TtabSCINPSBindingSource.DataSource = Me.AppGen1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtDataUltimaMod)
        Me.GroupBox2.Controls.Add(Me.txtTipoMod)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txtUtenteUltimaMod)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtEroganteOrigine)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(478, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 226)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informazioni"
        '
        'txtDataUltimaMod
        '
        Me.txtDataUltimaMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDataUltimaMod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataUltimaMod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ZSCaTeBindingSource, "Modificata", True))
        Me.txtDataUltimaMod.Location = New System.Drawing.Point(9, 36)
        Me.txtDataUltimaMod.Name = "txtDataUltimaMod"
        Me.txtDataUltimaMod.ReadOnly = True
        Me.txtDataUltimaMod.Size = New System.Drawing.Size(228, 26)
        Me.txtDataUltimaMod.TabIndex = 18
        '
        'txtTipoMod
        '
        Me.txtTipoMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTipoMod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTipoMod.Location = New System.Drawing.Point(9, 86)
        Me.txtTipoMod.Name = "txtTipoMod"
        Me.txtTipoMod.ReadOnly = True
        Me.txtTipoMod.Size = New System.Drawing.Size(228, 26)
        Me.txtTipoMod.TabIndex = 20
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(6, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(208, 18)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Data creazione o ultima modifica"
        '
        'txtUtenteUltimaMod
        '
        Me.txtUtenteUltimaMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUtenteUltimaMod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUtenteUltimaMod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ZSCaTeBindingSource, "Utente", True))
        Me.txtUtenteUltimaMod.Location = New System.Drawing.Point(8, 191)
        Me.txtUtenteUltimaMod.Name = "txtUtenteUltimaMod"
        Me.txtUtenteUltimaMod.ReadOnly = True
        Me.txtUtenteUltimaMod.Size = New System.Drawing.Size(229, 26)
        Me.txtUtenteUltimaMod.TabIndex = 24
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(5, 170)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(149, 18)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Utente ultima modifica"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(6, 65)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 18)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Tipo modifica"
        '
        'txtEroganteOrigine
        '
        Me.txtEroganteOrigine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEroganteOrigine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEroganteOrigine.Location = New System.Drawing.Point(9, 138)
        Me.txtEroganteOrigine.Name = "txtEroganteOrigine"
        Me.txtEroganteOrigine.ReadOnly = True
        Me.txtEroganteOrigine.Size = New System.Drawing.Size(228, 26)
        Me.txtEroganteOrigine.TabIndex = 22
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(6, 117)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 18)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "Erogante origine"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cmbTot10)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.cmbTot09)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.cmbTot08)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.cmbTot07)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.cmbTot06)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.cmbTot05)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.cmbTot04)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.cmbTot03)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.cmbTot02)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.cmbTot01)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cmbDP1210)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.cmbDP1209)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.cmbDP1208)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.cmbDP1207)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.cmbDP1206)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbDP1205)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cmbDP1204)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cmbDP1203)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cmbDP1202)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cmbDP1201)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(478, 236)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(295, 185)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Totalizzatori DP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(225, 154)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 14)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "3410"
        '
        'cmbTot10
        '
        Me.cmbTot10.FormattingEnabled = True
        Me.cmbTot10.Items.AddRange(New Object() {" ", "+", "-"})
        Me.cmbTot10.Location = New System.Drawing.Point(257, 150)
        Me.cmbTot10.Name = "cmbTot10"
        Me.cmbTot10.Size = New System.Drawing.Size(32, 26)
        Me.cmbTot10.TabIndex = 40
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(225, 123)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 14)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "3409"
        '
        'cmbTot09
        '
        Me.cmbTot09.FormattingEnabled = True
        Me.cmbTot09.Items.AddRange(New Object() {" ", "+", "-"})
        Me.cmbTot09.Location = New System.Drawing.Point(257, 119)
        Me.cmbTot09.Name = "cmbTot09"
        Me.cmbTot09.Size = New System.Drawing.Size(32, 26)
        Me.cmbTot09.TabIndex = 38
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(225, 92)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 14)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "3408"
        '
        'cmbTot08
        '
        Me.cmbTot08.FormattingEnabled = True
        Me.cmbTot08.Items.AddRange(New Object() {" ", "+", "-"})
        Me.cmbTot08.Location = New System.Drawing.Point(257, 88)
        Me.cmbTot08.Name = "cmbTot08"
        Me.cmbTot08.Size = New System.Drawing.Size(32, 26)
        Me.cmbTot08.TabIndex = 36
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(225, 61)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 14)
        Me.Label23.TabIndex = 33
        Me.Label23.Text = "3407"
        '
        'cmbTot07
        '
        Me.cmbTot07.FormattingEnabled = True
        Me.cmbTot07.Items.AddRange(New Object() {" ", "+", "-"})
        Me.cmbTot07.Location = New System.Drawing.Point(257, 57)
        Me.cmbTot07.Name = "cmbTot07"
        Me.cmbTot07.Size = New System.Drawing.Size(32, 26)
        Me.cmbTot07.TabIndex = 34
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(225, 30)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 14)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "3406"
        '
        'cmbTot06
        '
        Me.cmbTot06.FormattingEnabled = True
        Me.cmbTot06.Items.AddRange(New Object() {" ", "+", "-"})
        Me.cmbTot06.Location = New System.Drawing.Point(257, 25)
        Me.cmbTot06.Name = "cmbTot06"
        Me.cmbTot06.Size = New System.Drawing.Size(32, 26)
        Me.cmbTot06.TabIndex = 32
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(150, 154)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 14)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "3405"
        '
        'cmbTot05
        '
        Me.cmbTot05.FormattingEnabled = True
        Me.cmbTot05.Items.AddRange(New Object() {" ", "+", "-"})
        Me.cmbTot05.Location = New System.Drawing.Point(187, 149)
        Me.cmbTot05.Name = "cmbTot05"
        Me.cmbTot05.Size = New System.Drawing.Size(32, 26)
        Me.cmbTot05.TabIndex = 30
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(150, 123)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 14)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "3404"
        '
        'cmbTot04
        '
        Me.cmbTot04.FormattingEnabled = True
        Me.cmbTot04.Items.AddRange(New Object() {" ", "+", "-"})
        Me.cmbTot04.Location = New System.Drawing.Point(187, 118)
        Me.cmbTot04.Name = "cmbTot04"
        Me.cmbTot04.Size = New System.Drawing.Size(32, 26)
        Me.cmbTot04.TabIndex = 28
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(150, 92)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(31, 14)
        Me.Label27.TabIndex = 25
        Me.Label27.Text = "3403"
        '
        'cmbTot03
        '
        Me.cmbTot03.FormattingEnabled = True
        Me.cmbTot03.Items.AddRange(New Object() {" ", "+", "-"})
        Me.cmbTot03.Location = New System.Drawing.Point(187, 87)
        Me.cmbTot03.Name = "cmbTot03"
        Me.cmbTot03.Size = New System.Drawing.Size(32, 26)
        Me.cmbTot03.TabIndex = 26
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(150, 61)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(31, 14)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "3402"
        '
        'cmbTot02
        '
        Me.cmbTot02.AutoCompleteCustomSource.AddRange(New String() {"", "+", "-"})
        Me.cmbTot02.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbTot02.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbTot02.FormattingEnabled = True
        Me.cmbTot02.Items.AddRange(New Object() {" ", "+", "-"})
        Me.cmbTot02.Location = New System.Drawing.Point(187, 56)
        Me.cmbTot02.Name = "cmbTot02"
        Me.cmbTot02.Size = New System.Drawing.Size(32, 26)
        Me.cmbTot02.TabIndex = 24
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(150, 30)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 14)
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "3401"
        '
        'cmbTot01
        '
        Me.cmbTot01.AutoCompleteCustomSource.AddRange(New String() {"", "+", "-"})
        Me.cmbTot01.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbTot01.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbTot01.FormattingEnabled = True
        Me.cmbTot01.Items.AddRange(New Object() {" ", "+", "-"})
        Me.cmbTot01.Location = New System.Drawing.Point(187, 26)
        Me.cmbTot01.Name = "cmbTot01"
        Me.cmbTot01.Size = New System.Drawing.Size(32, 26)
        Me.cmbTot01.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(78, 155)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 14)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "1210"
        '
        'cmbDP1210
        '
        Me.cmbDP1210.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "D210", True))
        Me.cmbDP1210.DataSource = Me.tipiTot210
        Me.cmbDP1210.DisplayMember = "valore"
        Me.cmbDP1210.FormattingEnabled = True
        Me.cmbDP1210.Location = New System.Drawing.Point(110, 151)
        Me.cmbDP1210.Name = "cmbDP1210"
        Me.cmbDP1210.Size = New System.Drawing.Size(32, 26)
        Me.cmbDP1210.TabIndex = 20
        Me.cmbDP1210.ValueMember = "valore"
        '
        'tipiTot210
        '
        Me.tipiTot210.DataMember = "tipiTot"
        Me.tipiTot210.DataSource = Me.AppGen
        '
        'AppGen
        '
        Me.AppGen.DataSetName = "AppGen"
        Me.AppGen.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(78, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 14)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "1209"
        '
        'cmbDP1209
        '
        Me.cmbDP1209.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "D209", True))
        Me.cmbDP1209.DataSource = Me.tipiTot209
        Me.cmbDP1209.DisplayMember = "valore"
        Me.cmbDP1209.FormattingEnabled = True
        Me.cmbDP1209.Location = New System.Drawing.Point(110, 120)
        Me.cmbDP1209.Name = "cmbDP1209"
        Me.cmbDP1209.Size = New System.Drawing.Size(32, 26)
        Me.cmbDP1209.TabIndex = 18
        Me.cmbDP1209.ValueMember = "valore"
        '
        'tipiTot209
        '
        Me.tipiTot209.DataMember = "tipiTot"
        Me.tipiTot209.DataSource = Me.AppGen
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(78, 93)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 14)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "1208"
        '
        'cmbDP1208
        '
        Me.cmbDP1208.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "D208", True))
        Me.cmbDP1208.DataSource = Me.tipiTot208
        Me.cmbDP1208.DisplayMember = "valore"
        Me.cmbDP1208.FormattingEnabled = True
        Me.cmbDP1208.Location = New System.Drawing.Point(110, 89)
        Me.cmbDP1208.Name = "cmbDP1208"
        Me.cmbDP1208.Size = New System.Drawing.Size(32, 26)
        Me.cmbDP1208.TabIndex = 16
        Me.cmbDP1208.ValueMember = "valore"
        '
        'tipiTot208
        '
        Me.tipiTot208.DataMember = "tipiTot"
        Me.tipiTot208.DataSource = Me.AppGen
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(78, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 14)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "1207"
        '
        'cmbDP1207
        '
        Me.cmbDP1207.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "D207", True))
        Me.cmbDP1207.DataSource = Me.tipiTot207
        Me.cmbDP1207.DisplayMember = "valore"
        Me.cmbDP1207.FormattingEnabled = True
        Me.cmbDP1207.Location = New System.Drawing.Point(110, 58)
        Me.cmbDP1207.Name = "cmbDP1207"
        Me.cmbDP1207.Size = New System.Drawing.Size(32, 26)
        Me.cmbDP1207.TabIndex = 14
        Me.cmbDP1207.ValueMember = "valore"
        '
        'tipiTot207
        '
        Me.tipiTot207.DataMember = "tipiTot"
        Me.tipiTot207.DataSource = Me.AppGen
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(78, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 14)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "1206"
        '
        'cmbDP1206
        '
        Me.cmbDP1206.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "D206", True))
        Me.cmbDP1206.DataSource = Me.tipiTot206
        Me.cmbDP1206.DisplayMember = "valore"
        Me.cmbDP1206.FormattingEnabled = True
        Me.cmbDP1206.Location = New System.Drawing.Point(110, 26)
        Me.cmbDP1206.Name = "cmbDP1206"
        Me.cmbDP1206.Size = New System.Drawing.Size(32, 26)
        Me.cmbDP1206.TabIndex = 12
        Me.cmbDP1206.ValueMember = "valore"
        '
        'tipiTot206
        '
        Me.tipiTot206.DataMember = "tipiTot"
        Me.tipiTot206.DataSource = Me.AppGen
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 155)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 14)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "1205"
        '
        'cmbDP1205
        '
        Me.cmbDP1205.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "D205", True))
        Me.cmbDP1205.DataSource = Me.tipiTot205
        Me.cmbDP1205.DisplayMember = "valore"
        Me.cmbDP1205.FormattingEnabled = True
        Me.cmbDP1205.Location = New System.Drawing.Point(40, 149)
        Me.cmbDP1205.Name = "cmbDP1205"
        Me.cmbDP1205.Size = New System.Drawing.Size(32, 26)
        Me.cmbDP1205.TabIndex = 10
        Me.cmbDP1205.ValueMember = "valore"
        '
        'tipiTot205
        '
        Me.tipiTot205.DataMember = "tipiTot"
        Me.tipiTot205.DataSource = Me.AppGen
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 14)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "1204"
        '
        'cmbDP1204
        '
        Me.cmbDP1204.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "D204", True))
        Me.cmbDP1204.DataSource = Me.tipiTot204
        Me.cmbDP1204.DisplayMember = "valore"
        Me.cmbDP1204.FormattingEnabled = True
        Me.cmbDP1204.Location = New System.Drawing.Point(40, 118)
        Me.cmbDP1204.Name = "cmbDP1204"
        Me.cmbDP1204.Size = New System.Drawing.Size(32, 26)
        Me.cmbDP1204.TabIndex = 8
        Me.cmbDP1204.ValueMember = "valore"
        '
        'tipiTot204
        '
        Me.tipiTot204.DataMember = "tipiTot"
        Me.tipiTot204.DataSource = Me.AppGen
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(8, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 14)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "1203"
        '
        'cmbDP1203
        '
        Me.cmbDP1203.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "D203", True))
        Me.cmbDP1203.DataSource = Me.tipiTot203
        Me.cmbDP1203.DisplayMember = "valore"
        Me.cmbDP1203.FormattingEnabled = True
        Me.cmbDP1203.Location = New System.Drawing.Point(40, 87)
        Me.cmbDP1203.Name = "cmbDP1203"
        Me.cmbDP1203.Size = New System.Drawing.Size(32, 26)
        Me.cmbDP1203.TabIndex = 6
        Me.cmbDP1203.ValueMember = "valore"
        '
        'tipiTot203
        '
        Me.tipiTot203.DataMember = "tipiTot"
        Me.tipiTot203.DataSource = Me.AppGen
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(8, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 14)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "1202"
        '
        'cmbDP1202
        '
        Me.cmbDP1202.AutoCompleteCustomSource.AddRange(New String() {"", "+", "-"})
        Me.cmbDP1202.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDP1202.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbDP1202.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "D202", True))
        Me.cmbDP1202.DataSource = Me.tipiTot202
        Me.cmbDP1202.DisplayMember = "valore"
        Me.cmbDP1202.FormattingEnabled = True
        Me.cmbDP1202.Location = New System.Drawing.Point(40, 56)
        Me.cmbDP1202.Name = "cmbDP1202"
        Me.cmbDP1202.Size = New System.Drawing.Size(32, 26)
        Me.cmbDP1202.TabIndex = 4
        Me.cmbDP1202.ValueMember = "valore"
        '
        'tipiTot202
        '
        Me.tipiTot202.DataMember = "tipiTot"
        Me.tipiTot202.DataSource = Me.AppGen
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 14)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "1201"
        '
        'cmbDP1201
        '
        Me.cmbDP1201.AutoCompleteCustomSource.AddRange(New String() {"", "+", "-"})
        Me.cmbDP1201.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDP1201.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbDP1201.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ZSCaTeBindingSource, "D201", True))
        Me.cmbDP1201.DataSource = Me.TipiTot201
        Me.cmbDP1201.DisplayMember = "valore"
        Me.cmbDP1201.FormattingEnabled = True
        Me.cmbDP1201.Location = New System.Drawing.Point(40, 26)
        Me.cmbDP1201.Name = "cmbDP1201"
        Me.cmbDP1201.Size = New System.Drawing.Size(32, 26)
        Me.cmbDP1201.TabIndex = 0
        Me.cmbDP1201.ValueMember = "valore"
        '
        'TipiTot201
        '
        Me.TipiTot201.DataMember = "tipiTot"
        Me.TipiTot201.DataSource = Me.AppGen
        '
        'groupVarie
        '
        Me.groupVarie.Controls.Add(Me.clbVarie)
        Me.groupVarie.ForeColor = System.Drawing.Color.Blue
        Me.groupVarie.Location = New System.Drawing.Point(240, 286)
        Me.groupVarie.Name = "groupVarie"
        Me.groupVarie.Size = New System.Drawing.Size(225, 135)
        Me.groupVarie.TabIndex = 16
        Me.groupVarie.TabStop = False
        Me.groupVarie.Text = "Varie"
        '
        'clbVarie
        '
        Me.clbVarie.BackColor = System.Drawing.SystemColors.Menu
        Me.clbVarie.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.clbVarie.CausesValidation = False
        Me.clbVarie.CheckOnClick = True
        Me.clbVarie.FormattingEnabled = True
        Me.clbVarie.Items.AddRange(New Object() {"Stampa comunicazione V.M.", "Non stampare su Cedolino", "Non stampare su Bollato", "Voce protetta", "Non sommare in Cedolone"})
        Me.clbVarie.Location = New System.Drawing.Point(6, 22)
        Me.clbVarie.Name = "clbVarie"
        Me.clbVarie.Size = New System.Drawing.Size(188, 105)
        Me.clbVarie.TabIndex = 14
        '
        'groupInibizioni
        '
        Me.groupInibizioni.Controls.Add(Me.clbInibizioni)
        Me.groupInibizioni.ForeColor = System.Drawing.Color.Blue
        Me.groupInibizioni.Location = New System.Drawing.Point(240, 166)
        Me.groupInibizioni.Name = "groupInibizioni"
        Me.groupInibizioni.Size = New System.Drawing.Size(225, 114)
        Me.groupInibizioni.TabIndex = 15
        Me.groupInibizioni.TabStop = False
        Me.groupInibizioni.Text = "Inibizioni"
        '
        'clbInibizioni
        '
        Me.clbInibizioni.BackColor = System.Drawing.SystemColors.Menu
        Me.clbInibizioni.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.clbInibizioni.CausesValidation = False
        Me.clbInibizioni.CheckOnClick = True
        Me.clbInibizioni.FormattingEnabled = True
        Me.clbInibizioni.Items.AddRange(New Object() {"Mensilità Supplementare", "Dipendente in Aspettativa", "Dipendente Cessato", "Dipendente Ripreso"})
        Me.clbInibizioni.Location = New System.Drawing.Point(7, 20)
        Me.clbInibizioni.Name = "clbInibizioni"
        Me.clbInibizioni.Size = New System.Drawing.Size(188, 84)
        Me.clbInibizioni.TabIndex = 15
        '
        'groupQualifiche
        '
        Me.groupQualifiche.Controls.Add(Me.lblSeleziona)
        Me.groupQualifiche.Controls.Add(Me.btmQualificheSelectAll)
        Me.groupQualifiche.Controls.Add(Me.clbQualifiche)
        Me.groupQualifiche.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.groupQualifiche.ForeColor = System.Drawing.Color.Blue
        Me.groupQualifiche.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.groupQualifiche.Location = New System.Drawing.Point(9, 166)
        Me.groupQualifiche.Name = "groupQualifiche"
        Me.groupQualifiche.Size = New System.Drawing.Size(225, 255)
        Me.groupQualifiche.TabIndex = 13
        Me.groupQualifiche.TabStop = False
        Me.groupQualifiche.Text = "Qualifiche"
        '
        'lblSeleziona
        '
        Me.lblSeleziona.AutoSize = True
        Me.lblSeleziona.Font = New System.Drawing.Font("Consolas", 8.0!)
        Me.lblSeleziona.ForeColor = System.Drawing.Color.Black
        Me.lblSeleziona.Location = New System.Drawing.Point(35, 219)
        Me.lblSeleziona.Name = "lblSeleziona"
        Me.lblSeleziona.Size = New System.Drawing.Size(181, 13)
        Me.lblSeleziona.TabIndex = 14
        Me.lblSeleziona.Text = "Seleziona tutte le qualifiche"
        '
        'btmQualificheSelectAll
        '
        Me.btmQualificheSelectAll.Location = New System.Drawing.Point(6, 213)
        Me.btmQualificheSelectAll.Name = "btmQualificheSelectAll"
        Me.btmQualificheSelectAll.Size = New System.Drawing.Size(23, 23)
        Me.btmQualificheSelectAll.TabIndex = 14
        Me.btmQualificheSelectAll.UseVisualStyleBackColor = True
        '
        'clbQualifiche
        '
        Me.clbQualifiche.BackColor = System.Drawing.SystemColors.Menu
        Me.clbQualifiche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.clbQualifiche.CausesValidation = False
        Me.clbQualifiche.CheckOnClick = True
        Me.clbQualifiche.FormattingEnabled = True
        Me.clbQualifiche.Items.AddRange(New Object() {"1 - Dirigenti", "2 - Impiegati", "3 - Intermedi", "4 - Operai Mensilizzati", "5 - Operai Orari", "6 - Altre Qualifiche", "7 - ", "8 - ", "9 - "})
        Me.clbQualifiche.Location = New System.Drawing.Point(6, 19)
        Me.clbQualifiche.Name = "clbQualifiche"
        Me.clbQualifiche.Size = New System.Drawing.Size(188, 189)
        Me.clbQualifiche.TabIndex = 14
        '
        'Istruzioni
        '
        Me.Istruzioni.Controls.Add(Me.ToolStrip1)
        Me.Istruzioni.Controls.Add(Me.SplitContainer1)
        Me.Istruzioni.Controls.Add(Me.cbNumVoce)
        Me.Istruzioni.Controls.Add(Me.cbErogante)
        Me.Istruzioni.Controls.Add(Me.cbDescVoce)
        Me.Istruzioni.Location = New System.Drawing.Point(4, 23)
        Me.Istruzioni.Name = "Istruzioni"
        Me.Istruzioni.Padding = New System.Windows.Forms.Padding(3)
        Me.Istruzioni.Size = New System.Drawing.Size(1384, 432)
        Me.Istruzioni.TabIndex = 0
        Me.Istruzioni.Text = "Istruzioni"
        Me.Istruzioni.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsButtonSave, Me.tsButtonOpen, Me.tsButtonSearch, Me.tsButtonReplace, Me.ToolStripSeparator1, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1014, 25)
        Me.ToolStrip1.TabIndex = 10
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'tsButtonSave
        '
        Me.tsButtonSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsButtonSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsButtonSave.Name = "tsButtonSave"
        Me.tsButtonSave.Size = New System.Drawing.Size(23, 22)
        Me.tsButtonSave.Text = "ToolStripButton1"
        '
        'tsButtonOpen
        '
        Me.tsButtonOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsButtonOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsButtonOpen.Name = "tsButtonOpen"
        Me.tsButtonOpen.Size = New System.Drawing.Size(23, 22)
        Me.tsButtonOpen.Text = "ToolStripButton2"
        '
        'tsButtonSearch
        '
        Me.tsButtonSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsButtonSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsButtonSearch.Name = "tsButtonSearch"
        Me.tsButtonSearch.Size = New System.Drawing.Size(23, 22)
        Me.tsButtonSearch.Text = "ToolStripButton1"
        '
        'tsButtonReplace
        '
        Me.tsButtonReplace.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsButtonReplace.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsButtonReplace.Name = "tsButtonReplace"
        Me.tsButtonReplace.Size = New System.Drawing.Size(23, 22)
        Me.tsButtonReplace.Text = "ToolStripButton3"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripButton1.Text = "Confronta"
        '
        'cbNumVoce
        '
        Me.cbNumVoce.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbNumVoce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNumVoce.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cbNumVoce.FormattingEnabled = True
        Me.cbNumVoce.Location = New System.Drawing.Point(684, 3)
        Me.cbNumVoce.Name = "cbNumVoce"
        Me.cbNumVoce.Size = New System.Drawing.Size(70, 22)
        Me.cbNumVoce.TabIndex = 22
        Me.cbNumVoce.Visible = False
        '
        'cbErogante
        '
        Me.cbErogante.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbErogante.Enabled = False
        Me.cbErogante.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbErogante.FormattingEnabled = True
        Me.cbErogante.Location = New System.Drawing.Point(760, 6)
        Me.cbErogante.Name = "cbErogante"
        Me.cbErogante.Size = New System.Drawing.Size(195, 22)
        Me.cbErogante.TabIndex = 18
        Me.cbErogante.Visible = False
        '
        'cbDescVoce
        '
        Me.cbDescVoce.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbDescVoce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDescVoce.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cbDescVoce.FormattingEnabled = True
        Me.cbDescVoce.Location = New System.Drawing.Point(657, 3)
        Me.cbDescVoce.Name = "cbDescVoce"
        Me.cbDescVoce.Size = New System.Drawing.Size(245, 22)
        Me.cbDescVoce.TabIndex = 20
        Me.cbDescVoce.Visible = False
        '
        'AppEroGF
        '
        Me.AppEroGF.DataSetName = "AppEro"
        Me.AppEroGF.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_sincroDB, Me.ts_sourceDB})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 462)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StatusStrip1.Size = New System.Drawing.Size(1392, 23)
        Me.StatusStrip1.TabIndex = 24
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ts_sincroDB
        '
        Me.ts_sincroDB.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ts_sincroDB.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.ts_sincroDB.Name = "ts_sincroDB"
        Me.ts_sincroDB.Size = New System.Drawing.Size(214, 18)
        Me.ts_sincroDB.Text = "Sincronizzato con il database"
        '
        'ts_sourceDB
        '
        Me.ts_sourceDB.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.ts_sourceDB.Margin = New System.Windows.Forms.Padding(5, 3, 5, 2)
        Me.ts_sourceDB.Name = "ts_sourceDB"
        Me.ts_sourceDB.Size = New System.Drawing.Size(63, 18)
        Me.ts_sourceDB.Text = "Database"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ts_File, Me.ts_modifica})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1028, 25)
        Me.ToolStrip2.TabIndex = 25
        Me.ToolStrip2.Text = "ToolStrip2"
        Me.ToolStrip2.Visible = False
        '
        'Ts_File
        '
        Me.Ts_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsi_NuovaVoce, Me.tsi_Salva, Me.AsdToolStripMenuItem1, Me.tsi_esportaInFile, Me.tsi_EsportaGruppoInFile, Me.tsi_importaDaFile, Me.tsi_ImportaGruppoDaFile, Me.AsdToolStripMenuItem, Me.tsi_Esci})
        Me.Ts_File.MergeIndex = 10
        Me.Ts_File.Name = "Ts_File"
        Me.Ts_File.Size = New System.Drawing.Size(38, 22)
        Me.Ts_File.Text = "File"
        '
        'tsi_NuovaVoce
        '
        Me.tsi_NuovaVoce.Name = "tsi_NuovaVoce"
        Me.tsi_NuovaVoce.Size = New System.Drawing.Size(210, 22)
        Me.tsi_NuovaVoce.Text = "Nuova voce"
        '
        'tsi_Salva
        '
        Me.tsi_Salva.Name = "tsi_Salva"
        Me.tsi_Salva.Size = New System.Drawing.Size(210, 22)
        Me.tsi_Salva.Text = "Salva"
        '
        'AsdToolStripMenuItem1
        '
        Me.AsdToolStripMenuItem1.Name = "AsdToolStripMenuItem1"
        Me.AsdToolStripMenuItem1.Size = New System.Drawing.Size(207, 6)
        '
        'tsi_esportaInFile
        '
        Me.tsi_esportaInFile.Name = "tsi_esportaInFile"
        Me.tsi_esportaInFile.Size = New System.Drawing.Size(210, 22)
        Me.tsi_esportaInFile.Text = "Esporta voce in un file"
        '
        'tsi_EsportaGruppoInFile
        '
        Me.tsi_EsportaGruppoInFile.Name = "tsi_EsportaGruppoInFile"
        Me.tsi_EsportaGruppoInFile.Size = New System.Drawing.Size(210, 22)
        Me.tsi_EsportaGruppoInFile.Text = "Esporta gruppo in un file"
        '
        'tsi_importaDaFile
        '
        Me.tsi_importaDaFile.Name = "tsi_importaDaFile"
        Me.tsi_importaDaFile.Size = New System.Drawing.Size(210, 22)
        Me.tsi_importaDaFile.Text = "Importa voce da un file"
        '
        'tsi_ImportaGruppoDaFile
        '
        Me.tsi_ImportaGruppoDaFile.Name = "tsi_ImportaGruppoDaFile"
        Me.tsi_ImportaGruppoDaFile.Size = New System.Drawing.Size(210, 22)
        Me.tsi_ImportaGruppoDaFile.Text = "Importa gruppo da un file"
        '
        'AsdToolStripMenuItem
        '
        Me.AsdToolStripMenuItem.Name = "AsdToolStripMenuItem"
        Me.AsdToolStripMenuItem.Size = New System.Drawing.Size(207, 6)
        '
        'tsi_Esci
        '
        Me.tsi_Esci.Name = "tsi_Esci"
        Me.tsi_Esci.Size = New System.Drawing.Size(210, 22)
        Me.tsi_Esci.Text = "Esci"
        '
        'ts_modifica
        '
        Me.ts_modifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ts_modifica.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CercaToolStripMenuItem, Me.SostituisciToolStripMenuItem, Me.AsdToolStripMenuItem2, Me.EliminaVoceToolStripMenuItem})
        Me.ts_modifica.Image = CType(resources.GetObject("ts_modifica.Image"), System.Drawing.Image)
        Me.ts_modifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_modifica.Name = "ts_modifica"
        Me.ts_modifica.Size = New System.Drawing.Size(67, 22)
        Me.ts_modifica.Text = "Modifica"
        '
        'CercaToolStripMenuItem
        '
        Me.CercaToolStripMenuItem.Name = "CercaToolStripMenuItem"
        Me.CercaToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.CercaToolStripMenuItem.Text = "Cerca..."
        '
        'SostituisciToolStripMenuItem
        '
        Me.SostituisciToolStripMenuItem.Name = "SostituisciToolStripMenuItem"
        Me.SostituisciToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.SostituisciToolStripMenuItem.Text = "Sostituisci..."
        '
        'AsdToolStripMenuItem2
        '
        Me.AsdToolStripMenuItem2.Name = "AsdToolStripMenuItem2"
        Me.AsdToolStripMenuItem2.Size = New System.Drawing.Size(138, 6)
        '
        'EliminaVoceToolStripMenuItem
        '
        Me.EliminaVoceToolStripMenuItem.Name = "EliminaVoceToolStripMenuItem"
        Me.EliminaVoceToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.EliminaVoceToolStripMenuItem.Text = "Elimina Voce"
        '
        'G_AnaErogTableAdapter
        '
        Me.G_AnaErogTableAdapter.ClearBeforeFill = True
        '
        'TipiTotTableAdapter
        '
        Me.TipiTotTableAdapter.ClearBeforeFill = True
        '
        'T_TabSCTipoTableAdapter
        '
        Me.T_TabSCTipoTableAdapter.ClearBeforeFill = True
        '
        'T_TabSCINPSTableAdapter
        '
        Me.T_TabSCINPSTableAdapter.ClearBeforeFill = True
        '
        'T_TabSCIRPEFTableAdapter
        '
        Me.T_TabSCIRPEFTableAdapter.ClearBeforeFill = True
        '
        'T_TabSCTFRTableAdapter
        '
        Me.T_TabSCTFRTableAdapter.ClearBeforeFill = True
        '
        'Z_SCaRiTableAdapter
        '
        Me.Z_SCaRiTableAdapter.ClearBeforeFill = True
        '
        'Z_SCaTeTableAdapter
        '
        Me.Z_SCaTeTableAdapter.ClearBeforeFill = True
        '
        'GestioneFormule
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(1024, 450)
        Me.ClientSize = New System.Drawing.Size(1392, 485)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tabEditor)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "GestioneFormule"
        Me.Text = "Galrira Editor"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.fctbCodice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fgErrori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fctbDescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEditor.ResumeLayout(False)
        Me.Testata.ResumeLayout(False)
        Me.pnlProtezione.ResumeLayout(False)
        CType(Me.ZSCaTeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Z_ScaTe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TtabSCTFRBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppGen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TtabSCTipoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TtabSCIRPEFBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TtabSCINPSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tipiTot210, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppGen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tipiTot209, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tipiTot208, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tipiTot207, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tipiTot206, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tipiTot205, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tipiTot204, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tipiTot203, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tipiTot202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipiTot201, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupVarie.ResumeLayout(False)
        Me.groupInibizioni.ResumeLayout(False)
        Me.groupQualifiche.ResumeLayout(False)
        Me.groupQualifiche.PerformLayout()
        Me.Istruzioni.ResumeLayout(False)
        Me.Istruzioni.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.AppEroGF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
