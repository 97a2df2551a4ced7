<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAggiuntaRapida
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAggiuntaRapida))
        Me.fgrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.UcPulsantiera1 = New FeniceUC.ucPulsantiera()
        CType(Me.fgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fgrid
        '
        Me.fgrid.AllowDelete = True
        Me.fgrid.ColumnInfo = resources.GetString("fgrid.ColumnInfo")
        Me.fgrid.Location = New System.Drawing.Point(12, 61)
        Me.fgrid.Name = "fgrid"
        Me.fgrid.Rows.DefaultSize = 24
        Me.fgrid.Size = New System.Drawing.Size(715, 395)
        Me.fgrid.TabIndex = 0
        Me.fgrid.UseCompatibleTextRendering = True
        Me.fgrid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 19)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "LblL"
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(16, 644)
        Me.Pulsantiera.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(953, 136)
        Me.Pulsantiera.TabIndex = 8
        '
        'UcPulsantiera1
        '
        Me.UcPulsantiera1.BackColor = System.Drawing.Color.Transparent
        Me.UcPulsantiera1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UcPulsantiera1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UcPulsantiera1.Location = New System.Drawing.Point(12, 473)
        Me.UcPulsantiera1.Margin = New System.Windows.Forms.Padding(4)
        Me.UcPulsantiera1.Name = "UcPulsantiera1"
        Me.UcPulsantiera1.Size = New System.Drawing.Size(715, 52)
        Me.UcPulsantiera1.TabIndex = 10
        '
        'frmAggiuntaRapida
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(739, 549)
        Me.Controls.Add(Me.UcPulsantiera1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.fgrid)
        Me.Font = New System.Drawing.Font("Calibri", 11.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAggiuntaRapida"
        Me.Text = "AGGIUNTA RAPIDA"
        CType(Me.fgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents fgrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents Label1 As Label
    Friend WithEvents UcPulsantiera1 As FeniceUC.ucPulsantiera
End Class
