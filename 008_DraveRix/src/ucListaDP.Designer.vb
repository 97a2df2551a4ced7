Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucListaDP
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione UserControl
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione UserControl
    'Può essere modificata in Progettazione UserControl.
    'Non modificarla mediante l'editor del codice.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucListaDP))
    Me.Grid1 = New C1.Win.FlexGrid.C1FlexGrid()
    CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Grid1
    '
    Me.Grid1.AllowDragging = C1.Win.FlexGrid.AllowDraggingEnum.None
    Me.Grid1.AllowEditing = False
    Me.Grid1.AllowFiltering = True
    Me.Grid1.AutoResize = True
    Me.Grid1.ColumnInfo = resources.GetString("Grid1.ColumnInfo")
    Me.Grid1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Grid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.Grid1.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Grid1.Location = New System.Drawing.Point(0, 0)
    Me.Grid1.Name = "Grid1"
    Me.Grid1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Grid1.Rows.Count = 1
    Me.Grid1.SelectionMode = C1.Win.FlexGrid.SelectionModeEnum.Row
    Me.Grid1.Size = New System.Drawing.Size(246, 291)
    Me.Grid1.StyleInfo = resources.GetString("Grid1.StyleInfo")
    Me.Grid1.TabIndex = 0
    '
    'ucListaDP
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.Grid1)
    Me.Name = "ucListaDP"
    Me.Size = New System.Drawing.Size(246, 291)
    CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents Grid1 As C1.Win.FlexGrid.C1FlexGrid

End Class
