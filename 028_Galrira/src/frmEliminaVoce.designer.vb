<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEliminaVoce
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEliminaVoce))
        Me.btmNo = New System.Windows.Forms.Button()
        Me.btmSi = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fgRiferimenti = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.fgRiferimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btmNo
        '
        Me.btmNo.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btmNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btmNo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btmNo.Image = My.Resources.Resources.no
        Me.btmNo.Location = New System.Drawing.Point(169, 57)
        Me.btmNo.Name = "btmNo"
        Me.btmNo.Size = New System.Drawing.Size(152, 45)
        Me.btmNo.TabIndex = 19
        Me.btmNo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btmNo.UseVisualStyleBackColor = False
        '
        'btmSi
        '
        Me.btmSi.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btmSi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btmSi.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btmSi.Image = My.Resources.Resources.si1
        Me.btmSi.Location = New System.Drawing.Point(11, 57)
        Me.btmSi.Name = "btmSi"
        Me.btmSi.Size = New System.Drawing.Size(152, 45)
        Me.btmSi.TabIndex = 20
        Me.btmSi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btmSi.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(51, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(343, 14)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Sei sicuro di voler cancellare la voce corrente?"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Label2.Location = New System.Drawing.Point(51, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(544, 18)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Nelle seguenti voci è presente un referimento alla voce selezionata, clicca la gri" & _
    "glia per"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(51, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(562, 18)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "visualizzare la voce che contiene il riferimento. Cancellare comunque la voce sel" & _
    "ezionata?"
        '
        'fgRiferimenti
        '
        Me.fgRiferimenti.AllowEditing = False
        Me.fgRiferimenti.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.RestrictCols
        Me.fgRiferimenti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fgRiferimenti.AutoGenerateColumns = False
        Me.fgRiferimenti.AutoResize = True
        Me.fgRiferimenti.ColumnInfo = resources.GetString("fgRiferimenti.ColumnInfo")
        Me.fgRiferimenti.Font = New System.Drawing.Font("Calibri", 9.25!)
        Me.fgRiferimenti.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.fgRiferimenti.Location = New System.Drawing.Point(11, 110)
        Me.fgRiferimenti.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.fgRiferimenti.Name = "fgRiferimenti"
        Me.fgRiferimenti.Rows.Count = 1
        Me.fgRiferimenti.Rows.DefaultSize = 26
        Me.fgRiferimenti.Size = New System.Drawing.Size(729, 236)
        Me.fgRiferimenti.TabIndex = 25
        Me.fgRiferimenti.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.System
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.info
        Me.PictureBox1.Location = New System.Drawing.Point(11, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 34)
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'frmEliminaVoce
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(751, 358)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.fgRiferimenti)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btmSi)
        Me.Controls.Add(Me.btmNo)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Name = "frmEliminaVoce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EliminaVoce"
        CType(Me.fgRiferimenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btmNo As System.Windows.Forms.Button
    Friend WithEvents btmSi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents fgRiferimenti As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
