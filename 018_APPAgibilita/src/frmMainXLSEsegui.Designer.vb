<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainXLSEsegui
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
        Me.btnSelezionePercorso = New System.Windows.Forms.Button()
        Me.txtPercorso = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Grid1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.txtNomeSchema = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbCodiceSchema = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodiceSchema = New System.Windows.Forms.TextBox()
        Me.Grid2 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblContaRighe = New System.Windows.Forms.Label()
        Me.chkLogEsteso = New System.Windows.Forms.CheckBox()
        Me.btnAddRow = New System.Windows.Forms.Button()
        Me.ListaDP1 = New DraveRix.ucListaDP()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSelezionePercorso
        '
        Me.btnSelezionePercorso.Location = New System.Drawing.Point(441, 24)
        Me.btnSelezionePercorso.Name = "btnSelezionePercorso"
        Me.btnSelezionePercorso.Size = New System.Drawing.Size(24, 25)
        Me.btnSelezionePercorso.TabIndex = 14
        Me.btnSelezionePercorso.Text = "..."
        Me.btnSelezionePercorso.UseVisualStyleBackColor = True
        '
        'txtPercorso
        '
        Me.txtPercorso.Enabled = False
        Me.txtPercorso.Location = New System.Drawing.Point(12, 24)
        Me.txtPercorso.Multiline = True
        Me.txtPercorso.Name = "txtPercorso"
        Me.txtPercorso.Size = New System.Drawing.Size(423, 25)
        Me.txtPercorso.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 14)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Percorso importazione:"
        '
        'Pulsantiera
        '
        Me.Pulsantiera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 527)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(1125, 57)
        Me.Pulsantiera.TabIndex = 11
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 592)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(1128, 22)
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Blue
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Label"
        '
        'Grid1
        '
        Me.Grid1.ColumnInfo = "5,1,0,0,0,-1,Columns:1{Name:""Numero"";Caption:""Numero"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Name:""ChiaveXLS"";Caption:""Nome " & _
    "colonna"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "3{Name:""DP"";Caption:""DP"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "4{Name:""Descrizione"";Caption:""Descr" & _
    "izione"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.Grid1.Location = New System.Drawing.Point(3, 125)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Rows.Count = 1
        Me.Grid1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.Grid1.Size = New System.Drawing.Size(502, 338)
        Me.Grid1.TabIndex = 15
        '
        'txtNomeSchema
        '
        Me.txtNomeSchema.Location = New System.Drawing.Point(605, 27)
        Me.txtNomeSchema.Multiline = True
        Me.txtNomeSchema.Name = "txtNomeSchema"
        Me.txtNomeSchema.Size = New System.Drawing.Size(312, 22)
        Me.txtNomeSchema.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(602, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 14)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Nome Schema:"
        '
        'cmbCodiceSchema
        '
        Me.cmbCodiceSchema.FormattingEnabled = True
        Me.cmbCodiceSchema.Location = New System.Drawing.Point(981, 390)
        Me.cmbCodiceSchema.Name = "cmbCodiceSchema"
        Me.cmbCodiceSchema.Size = New System.Drawing.Size(121, 22)
        Me.cmbCodiceSchema.TabIndex = 20
        Me.cmbCodiceSchema.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(505, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 14)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Codice Schema"
        '
        'txtCodiceSchema
        '
        Me.txtCodiceSchema.Location = New System.Drawing.Point(508, 27)
        Me.txtCodiceSchema.Multiline = True
        Me.txtCodiceSchema.Name = "txtCodiceSchema"
        Me.txtCodiceSchema.Size = New System.Drawing.Size(84, 22)
        Me.txtCodiceSchema.TabIndex = 23
        '
        'Grid2
        '
        Me.Grid2.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.Grid2.AllowEditing = False
        Me.Grid2.ColumnInfo = "5,1,0,0,0,-1,Columns:1{Name:""Numero"";Caption:""Numero"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Name:""ChiaveXLS"";Caption:""Nome " & _
    "colonna"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "3{Name:""DP"";Caption:""DP"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "4{Name:""Descrizione"";Caption:""Descr" & _
    "izione"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.Grid2.Location = New System.Drawing.Point(3, 29)
        Me.Grid2.Name = "Grid2"
        Me.Grid2.Rows.Count = 1
        Me.Grid2.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.Grid2.Size = New System.Drawing.Size(902, 90)
        Me.Grid2.TabIndex = 24
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAddRow)
        Me.Panel1.Controls.Add(Me.lblContaRighe)
        Me.Panel1.Controls.Add(Me.Grid2)
        Me.Panel1.Controls.Add(Me.Grid1)
        Me.Panel1.Controls.Add(Me.ListaDP1)
        Me.Panel1.Location = New System.Drawing.Point(12, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(905, 466)
        Me.Panel1.TabIndex = 25
        Me.Panel1.Visible = False
        '
        'lblContaRighe
        '
        Me.lblContaRighe.AutoSize = True
        Me.lblContaRighe.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaRighe.Location = New System.Drawing.Point(3, 3)
        Me.lblContaRighe.Name = "lblContaRighe"
        Me.lblContaRighe.Size = New System.Drawing.Size(87, 14)
        Me.lblContaRighe.TabIndex = 25
        Me.lblContaRighe.Text = "Righe nel foglio:"
        '
        'chkLogEsteso
        '
        Me.chkLogEsteso.AutoSize = True
        Me.chkLogEsteso.Location = New System.Drawing.Point(963, 29)
        Me.chkLogEsteso.Name = "chkLogEsteso"
        Me.chkLogEsteso.Size = New System.Drawing.Size(106, 18)
        Me.chkLogEsteso.TabIndex = 28
        Me.chkLogEsteso.Text = "Crea Log Esteso"
        Me.chkLogEsteso.UseVisualStyleBackColor = True
        '
        'btnAddRow
        '
        Me.btnAddRow.Location = New System.Drawing.Point(511, 125)
        Me.btnAddRow.Name = "btnAddRow"
        Me.btnAddRow.Size = New System.Drawing.Size(24, 25)
        Me.btnAddRow.TabIndex = 26
        Me.btnAddRow.Text = "+"
        Me.btnAddRow.UseVisualStyleBackColor = True
        '
        'ListaDP1
        '
        Me.ListaDP1.Location = New System.Drawing.Point(583, 125)
        Me.ListaDP1.Name = "ListaDP1"
        Me.ListaDP1.Size = New System.Drawing.Size(322, 337)
        Me.ListaDP1.TabIndex = 16
        '
        'frmMainXLSEsegui
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1128, 614)
        Me.Controls.Add(Me.chkLogEsteso)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtCodiceSchema)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbCodiceSchema)
        Me.Controls.Add(Me.txtNomeSchema)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.btnSelezionePercorso)
        Me.Controls.Add(Me.txtPercorso)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmMainXLSEsegui"
        Me.Text = "ESEGUI IMPORTAZIONE DA EXCEL"
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSelezionePercorso As System.Windows.Forms.Button
    Friend WithEvents txtPercorso As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Grid1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ListaDP1 As DraveRix.ucListaDP
    Friend WithEvents txtNomeSchema As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbCodiceSchema As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCodiceSchema As System.Windows.Forms.TextBox
    Friend WithEvents Grid2 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblContaRighe As System.Windows.Forms.Label
    Friend WithEvents chkLogEsteso As System.Windows.Forms.CheckBox
    Friend WithEvents btnAddRow As System.Windows.Forms.Button
End Class
