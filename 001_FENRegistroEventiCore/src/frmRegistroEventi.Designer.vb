<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistroEventi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistroEventi))
        Grid = New C1.Win.FlexGrid.C1FlexGrid()
        Label1 = New Label()
        Label2 = New Label()
        cmbUtente = New ComboBox()
        Label3 = New Label()
        cmbEvento = New ComboBox()
        txtErog = New C1.Win.Input.C1TextBox()
        lblErog = New Label()
        lblPerc = New Label()
        txtPerc = New C1.Win.Input.C1TextBox()
        chkEscludiMinori = New CheckBox()
        DTPicker = New C1.Win.Calendar.C1DateEdit()
        lblNRecord = New Label()
        Pulsantiera = New FeniceUCCore.ucPulsantiera()
        CType(Grid, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtErog, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPerc, ComponentModel.ISupportInitialize).BeginInit()
        CType(DTPicker, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Grid
        ' 
        Grid.AllowDragging = C1.Win.FlexGrid.AllowDraggingEnum.None
        Grid.AllowEditing = False
        Grid.AllowFiltering = True
        Grid.AllowResizing = C1.Win.FlexGrid.AllowResizingEnum.None
        Grid.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Grid.ColumnInfo = "10,1,0,0,0,-1,Columns:"
        Grid.Location = New Point(0, 54)
        Grid.Name = "Grid"
        Grid.Size = New Size(1206, 492)
        Grid.StyleInfo = resources.GetString("Grid.StyleInfo")
        Grid.TabIndex = 1
        Grid.UseCompatibleTextRendering = True
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(3, 19)
        Label1.Name = "Label1"
        Label1.Size = New Size(64, 15)
        Label1.TabIndex = 2
        Label1.Text = "Filtro data:"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label2.Location = New Point(179, 19)
        Label2.Name = "Label2"
        Label2.Size = New Size(46, 15)
        Label2.TabIndex = 3
        Label2.Text = "Utente:"
        ' 
        ' cmbUtente
        ' 
        cmbUtente.FormattingEnabled = True
        cmbUtente.Location = New Point(231, 17)
        cmbUtente.Name = "cmbUtente"
        cmbUtente.Size = New Size(121, 22)
        cmbUtente.TabIndex = 4
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label3.Location = New Point(377, 19)
        Label3.Name = "Label3"
        Label3.Size = New Size(47, 15)
        Label3.TabIndex = 5
        Label3.Text = "Evento:"
        ' 
        ' cmbEvento
        ' 
        cmbEvento.FormattingEnabled = True
        cmbEvento.Location = New Point(430, 17)
        cmbEvento.Name = "cmbEvento"
        cmbEvento.Size = New Size(232, 22)
        cmbEvento.TabIndex = 6
        ' 
        ' txtErog
        ' 
        txtErog.Location = New Point(722, 17)
        txtErog.Name = "txtErog"
        txtErog.Size = New Size(65, 22)
        txtErog.TabIndex = 7
        txtErog.Value = ""
        ' 
        ' lblErog
        ' 
        lblErog.AutoSize = True
        lblErog.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblErog.Location = New Point(680, 19)
        lblErog.Name = "lblErog"
        lblErog.Size = New Size(36, 15)
        lblErog.TabIndex = 8
        lblErog.Text = "Erog:"
        ' 
        ' lblPerc
        ' 
        lblPerc.AutoSize = True
        lblPerc.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblPerc.Location = New Point(806, 19)
        lblPerc.Name = "lblPerc"
        lblPerc.Size = New Size(35, 15)
        lblPerc.TabIndex = 10
        lblPerc.Text = "Perc:"
        lblPerc.Visible = False
        ' 
        ' txtPerc
        ' 
        txtPerc.Location = New Point(848, 17)
        txtPerc.Name = "txtPerc"
        txtPerc.Size = New Size(65, 22)
        txtPerc.TabIndex = 9
        txtPerc.Value = ""
        txtPerc.Visible = False
        ' 
        ' chkEscludiMinori
        ' 
        chkEscludiMinori.AutoSize = True
        chkEscludiMinori.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkEscludiMinori.Location = New Point(930, 19)
        chkEscludiMinori.Name = "chkEscludiMinori"
        chkEscludiMinori.Size = New Size(140, 19)
        chkEscludiMinori.TabIndex = 11
        chkEscludiMinori.Text = "Escludi eventi minori"
        chkEscludiMinori.UseVisualStyleBackColor = True
        ' 
        ' DTPicker
        ' 
        DTPicker.FormatType = C1.Win.Input.FormatType.ShortDate
        DTPicker.Location = New Point(73, 15)
        DTPicker.Name = "DTPicker"
        DTPicker.Size = New Size(100, 22)
        DTPicker.TabIndex = 13
        ' 
        ' lblNRecord
        ' 
        lblNRecord.Anchor = AnchorStyles.Right
        lblNRecord.AutoSize = True
        lblNRecord.Font = New Font("Arial", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        lblNRecord.Location = New Point(1076, 17)
        lblNRecord.Name = "lblNRecord"
        lblNRecord.Size = New Size(77, 19)
        lblNRecord.TabIndex = 15
        lblNRecord.Text = "N. Eventi"
        lblNRecord.Visible = False
        ' 
        ' Pulsantiera
        ' 
        Pulsantiera.BorderStyle = BorderStyle.FixedSingle
        Pulsantiera.Dock = DockStyle.Bottom
        Pulsantiera.Location = New Point(0, 552)
        Pulsantiera.Name = "Pulsantiera"
        Pulsantiera.Size = New Size(1206, 51)
        Pulsantiera.TabIndex = 16
        ' 
        ' frmRegistroEventi
        ' 
        AutoScaleDimensions = New SizeF(6F, 14F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1206, 603)
        ControlBox = False
        Controls.Add(lblNRecord)
        Controls.Add(Pulsantiera)
        Controls.Add(DTPicker)
        Controls.Add(chkEscludiMinori)
        Controls.Add(lblPerc)
        Controls.Add(txtPerc)
        Controls.Add(lblErog)
        Controls.Add(txtErog)
        Controls.Add(cmbEvento)
        Controls.Add(Label3)
        Controls.Add(cmbUtente)
        Controls.Add(Label2)
        Controls.Add(Label1)
        Controls.Add(Grid)
        Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Name = "frmRegistroEventi"
        Text = "REGISTRO EVENTI"
        WindowState = FormWindowState.Maximized
        CType(Grid, ComponentModel.ISupportInitialize).EndInit()
        CType(txtErog, ComponentModel.ISupportInitialize).EndInit()
        CType(txtPerc, ComponentModel.ISupportInitialize).EndInit()
        CType(DTPicker, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Grid As C1.Win.FlexGrid.C1FlexGrid
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbUtente As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbEvento As ComboBox
    Friend WithEvents txtErog As C1.Win.Input.C1TextBox
    Friend WithEvents lblErog As Label
    Friend WithEvents lblPerc As Label
    Friend WithEvents txtPerc As C1.Win.Input.C1TextBox
    Friend WithEvents chkEscludiMinori As CheckBox
    Friend WithEvents DTPicker As C1.Win.Calendar.C1DateEdit
    Friend WithEvents lblNRecord As Label
    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
End Class
