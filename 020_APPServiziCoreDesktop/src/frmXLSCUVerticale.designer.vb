<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmXLSCUVerticale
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmXLSCUVerticale))
        Me.chkCreaEroganti = New System.Windows.Forms.CheckBox()
        Me.chkInizializzaPerc = New System.Windows.Forms.CheckBox()
        Me.Grid1 = New C1.Win.FlexGrid.C1FlexGrid()
        Me.btnSelezionePercorso = New System.Windows.Forms.Button()
        Me.txtPercorso = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkCreaEroganti
        '
        Me.chkCreaEroganti.AutoSize = True
        Me.chkCreaEroganti.Location = New System.Drawing.Point(686, 29)
        Me.chkCreaEroganti.Name = "chkCreaEroganti"
        Me.chkCreaEroganti.Size = New System.Drawing.Size(188, 19)
        Me.chkCreaEroganti.TabIndex = 23
        Me.chkCreaEroganti.Text = "Creazione automatica Eroganti"
        Me.chkCreaEroganti.UseVisualStyleBackColor = True
        '
        'chkInizializzaPerc
        '
        Me.chkInizializzaPerc.AutoSize = True
        Me.chkInizializzaPerc.Location = New System.Drawing.Point(508, 29)
        Me.chkInizializzaPerc.Name = "chkInizializzaPerc"
        Me.chkInizializzaPerc.Size = New System.Drawing.Size(162, 19)
        Me.chkInizializzaPerc.TabIndex = 22
        Me.chkInizializzaPerc.Text = "Inizializzazione Percipienti"
        Me.chkInizializzaPerc.UseVisualStyleBackColor = True
        '
        'Grid1
        '
        Me.Grid1.ColumnInfo = resources.GetString("Grid1.ColumnInfo")
        Me.Grid1.Location = New System.Drawing.Point(9, 65)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Rows.Count = 1
        Me.Grid1.Size = New System.Drawing.Size(877, 440)
        Me.Grid1.TabIndex = 21
        '
        'btnSelezionePercorso
        '
        Me.btnSelezionePercorso.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnSelezionePercorso.Location = New System.Drawing.Point(441, 26)
        Me.btnSelezionePercorso.Name = "btnSelezionePercorso"
        Me.btnSelezionePercorso.Size = New System.Drawing.Size(24, 25)
        Me.btnSelezionePercorso.TabIndex = 20
        Me.btnSelezionePercorso.Text = "..."
        Me.btnSelezionePercorso.UseVisualStyleBackColor = True
        '
        'txtPercorso
        '
        Me.txtPercorso.Enabled = False
        Me.txtPercorso.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPercorso.Location = New System.Drawing.Point(12, 26)
        Me.txtPercorso.Multiline = True
        Me.txtPercorso.Name = "txtPercorso"
        Me.txtPercorso.Size = New System.Drawing.Size(423, 25)
        Me.txtPercorso.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(9, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 14)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Percorso importazione:"
        '
        'Pulsantiera
        '
        Me.Pulsantiera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 511)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(898, 51)
        Me.Pulsantiera.TabIndex = 24
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 568)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(889, 22)
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Label"
        '
        'frmXLSCUVerticale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 590)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.chkCreaEroganti)
        Me.Controls.Add(Me.chkInizializzaPerc)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.btnSelezionePercorso)
        Me.Controls.Add(Me.txtPercorso)
        Me.Controls.Add(Me.Label4)
        Me.Name = "frmXLSCUVerticale"
        Me.Text = "IMPORTAZIONE DATI CU DA EXCEL"
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkCreaEroganti As Windows.Forms.CheckBox
    Friend WithEvents chkInizializzaPerc As Windows.Forms.CheckBox
    Friend WithEvents Grid1 As C1.Win.FlexGrid.C1FlexGrid
    Friend WithEvents btnSelezionePercorso As Windows.Forms.Button
    Friend WithEvents txtPercorso As Windows.Forms.TextBox
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents OpenFileDialog1 As Windows.Forms.OpenFileDialog
End Class
