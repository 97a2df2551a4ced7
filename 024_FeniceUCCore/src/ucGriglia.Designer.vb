<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucGriglia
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

    ' NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    ' Può essere modificata in Progettazione Windows Form.  
    ' Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucGriglia))
        Me.Grid1 = New C1.Win.FlexGrid.C1FlexGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelezionaTutteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TagliaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncollaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminaRigheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InserisciRigaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetModificheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopiaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncollaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagliaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.InserisciRigaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grid1
        '
        Me.Grid1.AllowDragging = C1.Win.FlexGrid.AllowDraggingEnum.None
        Me.Grid1.AllowFiltering = True
        Me.Grid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Grid1.ColumnInfo = "2,1,0,0,0,-1,Columns:0{Style:""Font:Microsoft Sans Serif, 8.25pt;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.Grid1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid1.Location = New System.Drawing.Point(0, 6)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Rows.Count = 1
        Me.Grid1.SelectionMode = C1.Win.FlexGrid.SelectionModeEnum.Row
        Me.Grid1.Size = New System.Drawing.Size(560, 413)
        Me.Grid1.StyleInfo = resources.GetString("Grid1.StyleInfo")
        Me.Grid1.TabIndex = 4
        Me.Grid1.UseCompatibleTextRendering = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelezionaTutteToolStripMenuItem, Me.ToolStripMenuItem1, Me.TagliaToolStripMenuItem, Me.CopiaToolStripMenuItem, Me.IncollaToolStripMenuItem, Me.EliminaRigheToolStripMenuItem, Me.InserisciRigaToolStripMenuItem, Me.ResetModificheToolStripMenuItem, Me.ToolStripSeparator1, Me.CopiaToolStripMenuItem1, Me.IncollaToolStripMenuItem1, Me.TagliaToolStripMenuItem1, Me.ToolStripSeparator2, Me.InserisciRigaToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(200, 164)
        '
        'SelezionaTutteToolStripMenuItem
        '
        Me.SelezionaTutteToolStripMenuItem.Name = "SelezionaTutteToolStripMenuItem"
        Me.SelezionaTutteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelezionaTutteToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.SelezionaTutteToolStripMenuItem.Text = "Seleziona Tutte "
        Me.SelezionaTutteToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(196, 6)
        Me.ToolStripMenuItem1.Visible = False
        '
        'TagliaToolStripMenuItem
        '
        Me.TagliaToolStripMenuItem.Name = "TagliaToolStripMenuItem"
        Me.TagliaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.TagliaToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.TagliaToolStripMenuItem.Text = "Taglia Righe"
        Me.TagliaToolStripMenuItem.Visible = False
        '
        'CopiaToolStripMenuItem
        '
        Me.CopiaToolStripMenuItem.Name = "CopiaToolStripMenuItem"
        Me.CopiaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopiaToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.CopiaToolStripMenuItem.Text = "Copia Righe"
        Me.CopiaToolStripMenuItem.Visible = False
        '
        'IncollaToolStripMenuItem
        '
        Me.IncollaToolStripMenuItem.Name = "IncollaToolStripMenuItem"
        Me.IncollaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.IncollaToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.IncollaToolStripMenuItem.Text = "Incolla Righe"
        Me.IncollaToolStripMenuItem.Visible = False
        '
        'EliminaRigheToolStripMenuItem
        '
        Me.EliminaRigheToolStripMenuItem.Name = "EliminaRigheToolStripMenuItem"
        Me.EliminaRigheToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.EliminaRigheToolStripMenuItem.Text = "Elimina Righe"
        Me.EliminaRigheToolStripMenuItem.Visible = False
        '
        'InserisciRigaToolStripMenuItem
        '
        Me.InserisciRigaToolStripMenuItem.Name = "InserisciRigaToolStripMenuItem"
        Me.InserisciRigaToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.InserisciRigaToolStripMenuItem.Text = "Inserisci Riga"
        Me.InserisciRigaToolStripMenuItem.Visible = False
        '
        'ResetModificheToolStripMenuItem
        '
        Me.ResetModificheToolStripMenuItem.Name = "ResetModificheToolStripMenuItem"
        Me.ResetModificheToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ResetModificheToolStripMenuItem.Text = "Reset Modifiche"
        Me.ResetModificheToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(196, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'CopiaToolStripMenuItem1
        '
        Me.CopiaToolStripMenuItem1.Name = "CopiaToolStripMenuItem1"
        Me.CopiaToolStripMenuItem1.Size = New System.Drawing.Size(199, 22)
        Me.CopiaToolStripMenuItem1.Text = "Copia"
        Me.CopiaToolStripMenuItem1.Visible = False
        '
        'IncollaToolStripMenuItem1
        '
        Me.IncollaToolStripMenuItem1.Name = "IncollaToolStripMenuItem1"
        Me.IncollaToolStripMenuItem1.Size = New System.Drawing.Size(199, 22)
        Me.IncollaToolStripMenuItem1.Text = "Incolla"
        Me.IncollaToolStripMenuItem1.Visible = False
        '
        'TagliaToolStripMenuItem1
        '
        Me.TagliaToolStripMenuItem1.Name = "TagliaToolStripMenuItem1"
        Me.TagliaToolStripMenuItem1.Size = New System.Drawing.Size(199, 22)
        Me.TagliaToolStripMenuItem1.Text = "Taglia"
        Me.TagliaToolStripMenuItem1.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(196, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'InserisciRigaToolStripMenuItem1
        '
        Me.InserisciRigaToolStripMenuItem1.Name = "InserisciRigaToolStripMenuItem1"
        Me.InserisciRigaToolStripMenuItem1.Size = New System.Drawing.Size(199, 22)
        Me.InserisciRigaToolStripMenuItem1.Text = "Inserisci Riga"
        Me.InserisciRigaToolStripMenuItem1.Visible = False
        '
        'Tooltip1
        '
        Me.Tooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Tooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'ucGriglia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid1)
        Me.Name = "ucGriglia"
        Me.Size = New System.Drawing.Size(565, 419)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grid1 As C1.Win.FlexGrid.C1FlexGrid
    Friend WithEvents Tooltip1 As C1.Win.SuperTooltip.C1SuperTooltip
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TagliaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopiaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IncollaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EliminaRigheToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SelezionaTutteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents InserisciRigaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ResetModificheToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents CopiaToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents IncollaToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents TagliaToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents InserisciRigaToolStripMenuItem1 As ToolStripMenuItem
End Class
