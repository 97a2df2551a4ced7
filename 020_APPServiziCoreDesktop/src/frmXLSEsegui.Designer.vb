<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmXLSEsegui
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmXLSEsegui))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ListaDP1 = New DraveRix.ucListaDP()
        Me.lblContaRighe = New System.Windows.Forms.Label()
        Me.btnAddRow = New System.Windows.Forms.Button()
        Me.Grid1 = New C1.Win.FlexGrid.C1FlexGrid()
        Me.Grid2 = New C1.Win.FlexGrid.C1FlexGrid()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Me.chkLogEsteso = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPercorso = New System.Windows.Forms.TextBox()
        Me.btnSelezionePercorso = New System.Windows.Forms.Button()
        Me.txtCodiceSchema = New System.Windows.Forms.TextBox()
        Me.txtNomeSchema = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.chkInizializzaPercipienti = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ListaDP1)
        Me.Panel1.Controls.Add(Me.lblContaRighe)
        Me.Panel1.Controls.Add(Me.btnAddRow)
        Me.Panel1.Controls.Add(Me.Grid1)
        Me.Panel1.Controls.Add(Me.Grid2)
        Me.Panel1.Location = New System.Drawing.Point(12, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(905, 466)
        Me.Panel1.TabIndex = 0
        '
        'ListaDP1
        '
        Me.ListaDP1.Location = New System.Drawing.Point(541, 125)
        Me.ListaDP1.Name = "ListaDP1"
        Me.ListaDP1.Size = New System.Drawing.Size(364, 337)
        Me.ListaDP1.TabIndex = 4
        '
        'lblContaRighe
        '
        Me.lblContaRighe.AutoSize = True
        Me.lblContaRighe.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblContaRighe.Location = New System.Drawing.Point(3, 3)
        Me.lblContaRighe.Name = "lblContaRighe"
        Me.lblContaRighe.Size = New System.Drawing.Size(87, 14)
        Me.lblContaRighe.TabIndex = 3
        Me.lblContaRighe.Text = "Righe nel foglio:"
        '
        'btnAddRow
        '
        Me.btnAddRow.Location = New System.Drawing.Point(511, 125)
        Me.btnAddRow.Name = "btnAddRow"
        Me.btnAddRow.Size = New System.Drawing.Size(24, 25)
        Me.btnAddRow.TabIndex = 2
        Me.btnAddRow.Text = "+"
        Me.btnAddRow.UseVisualStyleBackColor = True
        '
        'Grid1
        '
        Me.Grid1.ColumnInfo = "5,1,0,0,0,-1,Columns:1{Name:""Numero"";Caption:""Numero"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Name:""ChiaveXLS"";Caption:""No" &
    "me colonna"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "3{Name:""DP"";Caption:""DP"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "4{Name:""Descrizione"";Caption:""De" &
    "scrizione"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.Grid1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Grid1.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Grid1.Location = New System.Drawing.Point(3, 125)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Grid1.Rows.Count = 1
        Me.Grid1.SelectionMode = C1.Win.FlexGrid.SelectionModeEnum.Row
        Me.Grid1.Size = New System.Drawing.Size(502, 338)
        Me.Grid1.StyleInfo = resources.GetString("Grid1.StyleInfo")
        Me.Grid1.TabIndex = 1
        '
        'Grid2
        '
        Me.Grid2.AllowDragging = C1.Win.FlexGrid.AllowDraggingEnum.None
        Me.Grid2.AllowEditing = False
        Me.Grid2.ColumnInfo = "5,1,0,0,0,-1,Columns:1{Name:""Numero"";Caption:""Numero"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Name:""ChiaveXLS"";Caption:""No" &
    "me colonna"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "3{Name:""DP"";Caption:""DP"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "4{Name:""Descrizione"";Caption:""De" &
    "scrizione"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.Grid2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Grid2.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Grid2.Location = New System.Drawing.Point(3, 29)
        Me.Grid2.Name = "Grid2"
        Me.Grid2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Grid2.Rows.Count = 1
        Me.Grid2.SelectionMode = C1.Win.FlexGrid.SelectionModeEnum.Cell
        Me.Grid2.Size = New System.Drawing.Size(902, 90)
        Me.Grid2.StyleInfo = resources.GetString("Grid2.StyleInfo")
        Me.Grid2.TabIndex = 0
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 613)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(1092, 22)
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Label"
        '
        'Pulsantiera
        '
        Me.Pulsantiera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(1, 556)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(1091, 51)
        Me.Pulsantiera.TabIndex = 1
        '
        'chkLogEsteso
        '
        Me.chkLogEsteso.AutoSize = True
        Me.chkLogEsteso.Location = New System.Drawing.Point(923, 27)
        Me.chkLogEsteso.Name = "chkLogEsteso"
        Me.chkLogEsteso.Size = New System.Drawing.Size(109, 19)
        Me.chkLogEsteso.TabIndex = 2
        Me.chkLogEsteso.Text = "Crea Log Esteso"
        Me.chkLogEsteso.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(9, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 14)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Percorso importazione:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(505, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 14)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Codice Schema"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(602, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 14)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Nome Schema:"
        '
        'txtPercorso
        '
        Me.txtPercorso.Enabled = False
        Me.txtPercorso.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPercorso.Location = New System.Drawing.Point(12, 24)
        Me.txtPercorso.Multiline = True
        Me.txtPercorso.Name = "txtPercorso"
        Me.txtPercorso.Size = New System.Drawing.Size(423, 25)
        Me.txtPercorso.TabIndex = 7
        '
        'btnSelezionePercorso
        '
        Me.btnSelezionePercorso.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnSelezionePercorso.Location = New System.Drawing.Point(441, 24)
        Me.btnSelezionePercorso.Name = "btnSelezionePercorso"
        Me.btnSelezionePercorso.Size = New System.Drawing.Size(24, 25)
        Me.btnSelezionePercorso.TabIndex = 8
        Me.btnSelezionePercorso.Text = "..."
        Me.btnSelezionePercorso.UseVisualStyleBackColor = True
        '
        'txtCodiceSchema
        '
        Me.txtCodiceSchema.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtCodiceSchema.Location = New System.Drawing.Point(508, 27)
        Me.txtCodiceSchema.Multiline = True
        Me.txtCodiceSchema.Name = "txtCodiceSchema"
        Me.txtCodiceSchema.Size = New System.Drawing.Size(84, 22)
        Me.txtCodiceSchema.TabIndex = 9
        '
        'txtNomeSchema
        '
        Me.txtNomeSchema.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtNomeSchema.Location = New System.Drawing.Point(605, 27)
        Me.txtNomeSchema.Multiline = True
        Me.txtNomeSchema.Name = "txtNomeSchema"
        Me.txtNomeSchema.Size = New System.Drawing.Size(312, 22)
        Me.txtNomeSchema.TabIndex = 10
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'chkInizializzaPercipienti
        '
        Me.chkInizializzaPercipienti.AutoSize = True
        Me.chkInizializzaPercipienti.Location = New System.Drawing.Point(923, 52)
        Me.chkInizializzaPercipienti.Name = "chkInizializzaPercipienti"
        Me.chkInizializzaPercipienti.Size = New System.Drawing.Size(134, 19)
        Me.chkInizializzaPercipienti.TabIndex = 12
        Me.chkInizializzaPercipienti.Text = "Inizializza percipienti"
        Me.chkInizializzaPercipienti.UseVisualStyleBackColor = True
        '
        'frmXLSEsegui
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1092, 635)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkInizializzaPercipienti)
        Me.Controls.Add(Me.txtNomeSchema)
        Me.Controls.Add(Me.txtCodiceSchema)
        Me.Controls.Add(Me.btnSelezionePercorso)
        Me.Controls.Add(Me.txtPercorso)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkLogEsteso)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmXLSEsegui"
        Me.Text = "ESEGUI IMPORTAZIONE DA EXCEL"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Grid2 As C1.Win.FlexGrid.C1FlexGrid
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents Grid1 As C1.Win.FlexGrid.C1FlexGrid
    Friend WithEvents lblContaRighe As Label
    Friend WithEvents btnAddRow As Button
    Friend WithEvents chkLogEsteso As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPercorso As TextBox
    Friend WithEvents btnSelezionePercorso As Button
    Friend WithEvents txtCodiceSchema As TextBox
    Friend WithEvents txtNomeSchema As TextBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ListaDP1 As DraveRix.ucListaDP
    Friend WithEvents chkInizializzaPercipienti As CheckBox
End Class
