<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElencoErrori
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
    'Modificabile tramite Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElencoErrori))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fgErroriMultiVoce = New C1.Win.C1FlexGrid.C1FlexGrid()
        CType(Me.fgErroriMultiVoce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(466, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nella tabella che segue, sono riportati gli errori rilevati durante il controllo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fgErroriMultiVoce
        '
        Me.fgErroriMultiVoce.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.fgErroriMultiVoce.AllowEditing = False
        Me.fgErroriMultiVoce.AllowFiltering = True
        Me.fgErroriMultiVoce.AllowFreezing = C1.Win.C1FlexGrid.AllowFreezingEnum.Both
        Me.fgErroriMultiVoce.AllowMergingFixed = C1.Win.C1FlexGrid.AllowMergingEnum.None
        Me.fgErroriMultiVoce.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fgErroriMultiVoce.AutoClipboard = True
        Me.fgErroriMultiVoce.AutoGenerateColumns = False
        Me.fgErroriMultiVoce.AutoResize = True
        Me.fgErroriMultiVoce.ColumnInfo = resources.GetString("fgErroriMultiVoce.ColumnInfo")
        Me.fgErroriMultiVoce.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.fgErroriMultiVoce.Location = New System.Drawing.Point(21, 53)
        Me.fgErroriMultiVoce.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fgErroriMultiVoce.Name = "fgErroriMultiVoce"
        Me.fgErroriMultiVoce.Rows.Count = 1
        Me.fgErroriMultiVoce.Rows.DefaultSize = 31
        Me.fgErroriMultiVoce.Size = New System.Drawing.Size(917, 494)
        Me.fgErroriMultiVoce.TabIndex = 0
        '
        'ElencoErrori
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(954, 564)
        Me.Controls.Add(Me.fgErroriMultiVoce)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ElencoErrori"
        Me.Text = "ElencoErrori"
        CType(Me.fgErroriMultiVoce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents fgErroriMultiVoce As C1.Win.C1FlexGrid.C1FlexGrid
End Class
