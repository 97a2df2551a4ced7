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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistroEventi))
        Me.Grid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.DTPicker = New C1.Win.C1Input.C1DateEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbUtente = New System.Windows.Forms.ComboBox()
        Me.VwUtentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet3 = New FENRegistroEventi.DataSet3()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbEvento = New System.Windows.Forms.ComboBox()
        Me.EEventiBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Vw_UtentiTableAdapter = New FENRegistroEventi.DataSet3TableAdapters.vw_UtentiTableAdapter()
        Me.chkEscludiMinori = New System.Windows.Forms.CheckBox()
        Me.E_EventiTableAdapter1 = New FENRegistroEventi.DataSet3TableAdapters.E_EventiTableAdapter()
        Me.lblErog = New System.Windows.Forms.Label()
        Me.lblPerc = New System.Windows.Forms.Label()
        Me.txtErog = New C1.Win.C1Input.C1TextBox()
        Me.txtPerc = New C1.Win.C1Input.C1TextBox()
        Me.cmdAnnullaFiltri = New System.Windows.Forms.Button()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTPicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwUtentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EEventiBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid
        '
        Me.Grid.AllowEditing = False
        Me.Grid.AllowFiltering = True
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.AutoResize = True
        Me.Grid.ColumnInfo = resources.GetString("Grid.ColumnInfo")
        Me.Grid.Location = New System.Drawing.Point(2, 43)
        Me.Grid.Name = "Grid"
        Me.Grid.Rows.Count = 1
        Me.Grid.Rows.DefaultSize = 19
        Me.Grid.Size = New System.Drawing.Size(1252, 555)
        Me.Grid.StyleInfo = resources.GetString("Grid.StyleInfo")
        Me.Grid.TabIndex = 10
        Me.Grid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        'Pulsantiera
        '
        Me.Pulsantiera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.Location = New System.Drawing.Point(2, 605)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(1126, 56)
        Me.Pulsantiera.TabIndex = 11
        '
        'DTPicker
        '
        Me.DTPicker.Calendar.DayNameLength = 1
        Me.DTPicker.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPicker.FormatType = C1.Win.C1Input.FormatTypeEnum.DateLongPattern
        Me.DTPicker.GapHeight = 0
        Me.DTPicker.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.DTPicker.Location = New System.Drawing.Point(84, 14)
        Me.DTPicker.Name = "DTPicker"
        Me.DTPicker.Size = New System.Drawing.Size(112, 19)
        Me.DTPicker.TabIndex = 14
        Me.DTPicker.Tag = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 15)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Filtro Data:"
        '
        'cmbUtente
        '
        Me.cmbUtente.DataSource = Me.VwUtentiBindingSource
        Me.cmbUtente.DisplayMember = "UserName"
        Me.cmbUtente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUtente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUtente.FormattingEnabled = True
        Me.cmbUtente.Location = New System.Drawing.Point(256, 13)
        Me.cmbUtente.Name = "cmbUtente"
        Me.cmbUtente.Size = New System.Drawing.Size(121, 23)
        Me.cmbUtente.TabIndex = 16
        Me.cmbUtente.ValueMember = "IdUtente"
        '
        'VwUtentiBindingSource
        '
        Me.VwUtentiBindingSource.DataMember = "vw_Utenti"
        Me.VwUtentiBindingSource.DataSource = Me.DataSet3
        '
        'DataSet3
        '
        Me.DataSet3.DataSetName = "DataSet3"
        Me.DataSet3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(208, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 15)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Utente:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(398, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 15)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Evento:"
        '
        'cmbEvento
        '
        Me.cmbEvento.DataSource = Me.EEventiBindingSource1
        Me.cmbEvento.DisplayMember = "Evento"
        Me.cmbEvento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEvento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEvento.FormattingEnabled = True
        Me.cmbEvento.Location = New System.Drawing.Point(446, 14)
        Me.cmbEvento.Name = "cmbEvento"
        Me.cmbEvento.Size = New System.Drawing.Size(239, 23)
        Me.cmbEvento.TabIndex = 18
        Me.cmbEvento.ValueMember = "IDevento"
        '
        'EEventiBindingSource1
        '
        Me.EEventiBindingSource1.DataMember = "E_Eventi"
        Me.EEventiBindingSource1.DataSource = Me.DataSet3
        '
        'Vw_UtentiTableAdapter
        '
        Me.Vw_UtentiTableAdapter.ClearBeforeFill = True
        '
        'chkEscludiMinori
        '
        Me.chkEscludiMinori.AutoSize = True
        Me.chkEscludiMinori.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEscludiMinori.Location = New System.Drawing.Point(941, 15)
        Me.chkEscludiMinori.Name = "chkEscludiMinori"
        Me.chkEscludiMinori.Size = New System.Drawing.Size(140, 19)
        Me.chkEscludiMinori.TabIndex = 20
        Me.chkEscludiMinori.Text = "Escludi eventi minori"
        Me.chkEscludiMinori.UseVisualStyleBackColor = True
        '
        'E_EventiTableAdapter1
        '
        Me.E_EventiTableAdapter1.ClearBeforeFill = True
        '
        'lblErog
        '
        Me.lblErog.AutoSize = True
        Me.lblErog.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErog.Location = New System.Drawing.Point(701, 16)
        Me.lblErog.Name = "lblErog"
        Me.lblErog.Size = New System.Drawing.Size(36, 15)
        Me.lblErog.TabIndex = 22
        Me.lblErog.Text = "Erog:"
        '
        'lblPerc
        '
        Me.lblPerc.AutoSize = True
        Me.lblPerc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerc.Location = New System.Drawing.Point(818, 16)
        Me.lblPerc.Name = "lblPerc"
        Me.lblPerc.Size = New System.Drawing.Size(35, 15)
        Me.lblPerc.TabIndex = 24
        Me.lblPerc.Text = "Perc:"
        Me.lblPerc.Visible = False
        '
        'txtErog
        '
        Me.txtErog.DataType = GetType(Integer)
        Me.txtErog.EmptyAsNull = True
        Me.txtErog.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErog.Location = New System.Drawing.Point(739, 14)
        Me.txtErog.Multiline = True
        Me.txtErog.Name = "txtErog"
        Me.txtErog.Size = New System.Drawing.Size(57, 24)
        Me.txtErog.TabIndex = 25
        Me.txtErog.Tag = Nothing
        '
        'txtPerc
        '
        Me.txtPerc.DataType = GetType(Integer)
        Me.txtPerc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerc.Location = New System.Drawing.Point(856, 14)
        Me.txtPerc.Multiline = True
        Me.txtPerc.Name = "txtPerc"
        Me.txtPerc.Size = New System.Drawing.Size(57, 24)
        Me.txtPerc.TabIndex = 26
        Me.txtPerc.Tag = Nothing
        Me.txtPerc.Visible = False
        '
        'cmdAnnullaFiltri
        '
        Me.cmdAnnullaFiltri.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnnullaFiltri.Location = New System.Drawing.Point(1087, 11)
        Me.cmdAnnullaFiltri.Name = "cmdAnnullaFiltri"
        Me.cmdAnnullaFiltri.Size = New System.Drawing.Size(86, 25)
        Me.cmdAnnullaFiltri.TabIndex = 27
        Me.cmdAnnullaFiltri.Text = "Annulla Filtri"
        Me.cmdAnnullaFiltri.UseVisualStyleBackColor = True
        '
        'frmRegistroEventi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1256, 661)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdAnnullaFiltri)
        Me.Controls.Add(Me.txtPerc)
        Me.Controls.Add(Me.txtErog)
        Me.Controls.Add(Me.lblPerc)
        Me.Controls.Add(Me.lblErog)
        Me.Controls.Add(Me.chkEscludiMinori)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbEvento)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbUtente)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTPicker)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.Grid)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmRegistroEventi"
        Me.Text = "REGISTRO EVENTI"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTPicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwUtentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EEventiBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPerc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents DTPicker As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbUtente As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbEvento As ComboBox
    Friend WithEvents DataSet3 As DataSet3
    Friend WithEvents VwUtentiBindingSource As BindingSource
    Friend WithEvents Vw_UtentiTableAdapter As DataSet3TableAdapters.vw_UtentiTableAdapter
    Friend WithEvents chkEscludiMinori As CheckBox
    Friend WithEvents EEventiBindingSource1 As BindingSource
    Friend WithEvents E_EventiTableAdapter1 As DataSet3TableAdapters.E_EventiTableAdapter
    Friend WithEvents lblErog As Label
    Friend WithEvents lblPerc As Label
    Friend WithEvents txtErog As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtPerc As C1.Win.C1Input.C1TextBox
    Friend WithEvents cmdAnnullaFiltri As Button
End Class
