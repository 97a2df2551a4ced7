<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfrontoVoci
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfrontoVoci))
        Me.fctbSelezionata = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.fctbConfronto = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.Z_SCaRiTableAdapter1 = New Galrira.AppEroTableAdapters.Z_SCaRiTableAdapter()
        CType(Me.fctbSelezionata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.fctbConfronto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fctbSelezionata
        '
        Me.fctbSelezionata.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fctbSelezionata.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.fctbSelezionata.AutoIndent = False
        Me.fctbSelezionata.AutoIndentChars = False
        Me.fctbSelezionata.AutoIndentCharsPatterns = ""
        Me.fctbSelezionata.AutoIndentExistingLines = False
        Me.fctbSelezionata.AutoScrollMinSize = New System.Drawing.Size(0, 15)
        Me.fctbSelezionata.BackBrush = Nothing
        Me.fctbSelezionata.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fctbSelezionata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fctbSelezionata.CharHeight = 15
        Me.fctbSelezionata.CharWidth = 7
        Me.fctbSelezionata.CommentPrefix = "'"
        Me.fctbSelezionata.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fctbSelezionata.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.fctbSelezionata.Font = New System.Drawing.Font("Consolas", 9.75!)
        Me.fctbSelezionata.IsReplaceMode = False
        Me.fctbSelezionata.Location = New System.Drawing.Point(2, 33)
        Me.fctbSelezionata.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.fctbSelezionata.Name = "fctbSelezionata"
        Me.fctbSelezionata.Paddings = New System.Windows.Forms.Padding(0)
        Me.fctbSelezionata.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fctbSelezionata.ServiceColors = CType(resources.GetObject("fctbSelezionata.ServiceColors"), FastColoredTextBoxNS.ServiceColors)
        Me.fctbSelezionata.Size = New System.Drawing.Size(438, 466)
        Me.fctbSelezionata.TabIndex = 1
        Me.fctbSelezionata.TabStop = False
        Me.fctbSelezionata.WordWrap = True
        Me.fctbSelezionata.Zoom = 100
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 14)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Voce selezionata:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Voce confrontata:"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.SplitContainer1)
        Me.Panel2.Location = New System.Drawing.Point(4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(925, 504)
        Me.Panel2.TabIndex = 13
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.fctbSelezionata)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Font = New System.Drawing.Font("Consolas", 9.0!)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.fctbConfronto)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Size = New System.Drawing.Size(918, 497)
        Me.SplitContainer1.SplitterDistance = 443
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 12
        '
        'fctbConfronto
        '
        Me.fctbConfronto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fctbConfronto.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.fctbConfronto.AutoIndent = False
        Me.fctbConfronto.AutoIndentChars = False
        Me.fctbConfronto.AutoIndentCharsPatterns = ""
        Me.fctbConfronto.AutoIndentExistingLines = False
        Me.fctbConfronto.AutoScrollMinSize = New System.Drawing.Size(0, 15)
        Me.fctbConfronto.BackBrush = Nothing
        Me.fctbConfronto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fctbConfronto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fctbConfronto.CharHeight = 15
        Me.fctbConfronto.CharWidth = 7
        Me.fctbConfronto.CommentPrefix = "'"
        Me.fctbConfronto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fctbConfronto.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.fctbConfronto.Font = New System.Drawing.Font("Consolas", 9.75!)
        Me.fctbConfronto.IsReplaceMode = False
        Me.fctbConfronto.Location = New System.Drawing.Point(2, 33)
        Me.fctbConfronto.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.fctbConfronto.Name = "fctbConfronto"
        Me.fctbConfronto.Paddings = New System.Windows.Forms.Padding(0)
        Me.fctbConfronto.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fctbConfronto.ServiceColors = CType(resources.GetObject("fctbConfronto.ServiceColors"), FastColoredTextBoxNS.ServiceColors)
        Me.fctbConfronto.Size = New System.Drawing.Size(457, 466)
        Me.fctbConfronto.TabIndex = 3
        Me.fctbConfronto.TabStop = False
        Me.fctbConfronto.WordWrap = True
        Me.fctbConfronto.Zoom = 100
        '
        'Z_SCaRiTableAdapter1
        '
        Me.Z_SCaRiTableAdapter1.ClearBeforeFill = True
        '
        'ConfrontoVoci
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(930, 521)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ConfrontoVoci"
        Me.Text = "ConfrontoVoci"
        CType(Me.fctbSelezionata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.fctbConfronto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fctbSelezionata As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents fctbConfronto As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Z_SCaRiTableAdapter1 As AppEroTableAdapters.Z_SCaRiTableAdapter
End Class
