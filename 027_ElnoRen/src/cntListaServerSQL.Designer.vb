<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cntListaServerSQL
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmbServer = New System.Windows.Forms.ComboBox
        Me.Menu1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EliminaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbServer
        '
        Me.cmbServer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbServer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbServer.ContextMenuStrip = Me.Menu1
        Me.cmbServer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbServer.FormattingEnabled = True
        Me.cmbServer.Location = New System.Drawing.Point(3, 3)
        Me.cmbServer.Name = "cmbServer"
        Me.cmbServer.Size = New System.Drawing.Size(342, 24)
        Me.cmbServer.TabIndex = 3
        '
        'Menu1
        '
        Me.Menu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EliminaToolStripMenuItem})
        Me.Menu1.Name = "Menu1"
        Me.Menu1.Size = New System.Drawing.Size(153, 48)
        '
        'EliminaToolStripMenuItem
        '
        Me.EliminaToolStripMenuItem.Name = "EliminaToolStripMenuItem"
        Me.EliminaToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EliminaToolStripMenuItem.Text = "Elimina"
        '
        'cntListaServerSQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.cmbServer)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "cntListaServerSQL"
        Me.Size = New System.Drawing.Size(349, 34)
        Me.Menu1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbServer As System.Windows.Forms.ComboBox
    Friend WithEvents Menu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EliminaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
