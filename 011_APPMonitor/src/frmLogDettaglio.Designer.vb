<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogDettaglio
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogDettaglio))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtcodStato = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNomeUtente = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDataOut = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDB = New System.Windows.Forms.TextBox()
        Me.txtStato = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDataIn = New System.Windows.Forms.TextBox()
        Me.txtCodiceSessione = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDettaglio = New System.Windows.Forms.TextBox()
        Me.lblAttivita = New System.Windows.Forms.Label()
        Me.btnScarica = New System.Windows.Forms.Button()
        Me.btnRimuoviAttività = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Grid_Monitor = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.VwYMonitorAllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.APWGENDataSet2 = New APP_Monitor.APWGENDataSet2()
        Me.Vw_Y_MonitorAllTableAdapter = New APP_Monitor.APWGENDataSet2TableAdapters.vw_Y_MonitorAllTableAdapter()
        Me.GroupBox1.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox3.SuspendLayout
        CType(Me.Grid_Monitor,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.VwYMonitorAllBindingSource,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.APWGENDataSet2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtcodStato)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNomeUtente)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtDataOut)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtDB)
        Me.GroupBox1.Controls.Add(Me.txtStato)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtDataIn)
        Me.GroupBox1.Controls.Add(Me.txtCodiceSessione)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(647, 113)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Dati sessione"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(7, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 14)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Codice stato:"
        '
        'txtcodStato
        '
        Me.txtcodStato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcodStato.Location = New System.Drawing.Point(96, 77)
        Me.txtcodStato.Name = "txtcodStato"
        Me.txtcodStato.ReadOnly = true
        Me.txtcodStato.Size = New System.Drawing.Size(61, 22)
        Me.txtcodStato.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(192, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 14)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Nome utente:"
        '
        'txtNomeUtente
        '
        Me.txtNomeUtente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomeUtente.Location = New System.Drawing.Point(281, 76)
        Me.txtNomeUtente.Name = "txtNomeUtente"
        Me.txtNomeUtente.ReadOnly = true
        Me.txtNomeUtente.Size = New System.Drawing.Size(122, 22)
        Me.txtNomeUtente.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(421, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 14)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Data Fine:"
        '
        'txtDataOut
        '
        Me.txtDataOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataOut.Location = New System.Drawing.Point(499, 47)
        Me.txtDataOut.Name = "txtDataOut"
        Me.txtDataOut.ReadOnly = true
        Me.txtDataOut.Size = New System.Drawing.Size(136, 22)
        Me.txtDataOut.TabIndex = 23
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(421, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 14)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "DataBase:"
        '
        'txtDB
        '
        Me.txtDB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDB.Location = New System.Drawing.Point(499, 77)
        Me.txtDB.Name = "txtDB"
        Me.txtDB.ReadOnly = true
        Me.txtDB.Size = New System.Drawing.Size(136, 22)
        Me.txtDB.TabIndex = 21
        '
        'txtStato
        '
        Me.txtStato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStato.Location = New System.Drawing.Point(96, 47)
        Me.txtStato.Name = "txtStato"
        Me.txtStato.ReadOnly = true
        Me.txtStato.Size = New System.Drawing.Size(308, 22)
        Me.txtStato.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(7, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 14)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Stato:"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(421, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 14)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Data Inizio:"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(7, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 14)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Cod Sessione:"
        '
        'txtDataIn
        '
        Me.txtDataIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataIn.Location = New System.Drawing.Point(499, 18)
        Me.txtDataIn.Name = "txtDataIn"
        Me.txtDataIn.ReadOnly = true
        Me.txtDataIn.Size = New System.Drawing.Size(136, 22)
        Me.txtDataIn.TabIndex = 15
        '
        'txtCodiceSessione
        '
        Me.txtCodiceSessione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodiceSessione.Location = New System.Drawing.Point(96, 18)
        Me.txtCodiceSessione.Name = "txtCodiceSessione"
        Me.txtCodiceSessione.ReadOnly = true
        Me.txtCodiceSessione.Size = New System.Drawing.Size(308, 22)
        Me.txtCodiceSessione.TabIndex = 13
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtDettaglio)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 181)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(647, 140)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Informazione evento"
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Location = New System.Drawing.Point(6, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 14)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Dettaglio:"
        '
        'txtDettaglio
        '
        Me.txtDettaglio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDettaglio.Location = New System.Drawing.Point(96, 21)
        Me.txtDettaglio.Multiline = true
        Me.txtDettaglio.Name = "txtDettaglio"
        Me.txtDettaglio.ReadOnly = true
        Me.txtDettaglio.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDettaglio.Size = New System.Drawing.Size(539, 112)
        Me.txtDettaglio.TabIndex = 18
        '
        'lblAttivita
        '
        Me.lblAttivita.AutoSize = true
        Me.lblAttivita.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblAttivita.Location = New System.Drawing.Point(12, 21)
        Me.lblAttivita.Name = "lblAttivita"
        Me.lblAttivita.Size = New System.Drawing.Size(68, 23)
        Me.lblAttivita.TabIndex = 13
        Me.lblAttivita.Text = "Attivita"
        '
        'btnScarica
        '
        Me.btnScarica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnScarica.Font = New System.Drawing.Font("Calibri", 12!)
        Me.btnScarica.Location = New System.Drawing.Point(539, 14)
        Me.btnScarica.Name = "btnScarica"
        Me.btnScarica.Size = New System.Drawing.Size(120, 42)
        Me.btnScarica.TabIndex = 15
        Me.btnScarica.Text = "Scarica File"
        Me.btnScarica.UseVisualStyleBackColor = true
        '
        'btnRimuoviAttività
        '
        Me.btnRimuoviAttività.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRimuoviAttività.Font = New System.Drawing.Font("Calibri", 12!)
        Me.btnRimuoviAttività.Location = New System.Drawing.Point(412, 14)
        Me.btnRimuoviAttività.Name = "btnRimuoviAttività"
        Me.btnRimuoviAttività.Size = New System.Drawing.Size(120, 42)
        Me.btnRimuoviAttività.TabIndex = 16
        Me.btnRimuoviAttività.Text = "Elimina Attività"
        Me.btnRimuoviAttività.UseVisualStyleBackColor = true
        Me.btnRimuoviAttività.Visible = false
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Grid_Monitor)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 327)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1176, 203)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Dettagli sotto-operazioni"
        '
        'Grid_Monitor
        '
        Me.Grid_Monitor.AllowUpdate = false
        Me.Grid_Monitor.AlternatingRows = true
        Me.Grid_Monitor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Grid_Monitor.CaptionHeight = 18
        Me.Grid_Monitor.DataSource = Me.VwYMonitorAllBindingSource
        Me.Grid_Monitor.FilterBar = true
        Me.Grid_Monitor.GroupByCaption = "Drag a column header here to group by that column"
        Me.Grid_Monitor.Images.Add(CType(resources.GetObject("Grid_Monitor.Images"),System.Drawing.Image))
        Me.Grid_Monitor.Location = New System.Drawing.Point(6, 21)
        Me.Grid_Monitor.Name = "Grid_Monitor"
        Me.Grid_Monitor.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.Grid_Monitor.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.Grid_Monitor.PreviewInfo.ZoomFactor = 75.0R
        Me.Grid_Monitor.PrintInfo.MeasurementDevice = C1.Win.C1TrueDBGrid.PrintInfo.MeasurementDeviceEnum.Screen
        Me.Grid_Monitor.PrintInfo.MeasurementPrinterName = Nothing
        Me.Grid_Monitor.RowHeight = 40
        Me.Grid_Monitor.Size = New System.Drawing.Size(1164, 176)
        Me.Grid_Monitor.TabIndex = 2
        Me.Grid_Monitor.TabStop = false
        Me.Grid_Monitor.UseCompatibleTextRendering = false
        Me.Grid_Monitor.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2010Black
        Me.Grid_Monitor.PropBag = resources.GetString("Grid_Monitor.PropBag")
        '
        'VwYMonitorAllBindingSource
        '
        Me.VwYMonitorAllBindingSource.DataMember = "vw_Y_MonitorAll"
        Me.VwYMonitorAllBindingSource.DataSource = Me.APWGENDataSet2
        '
        'APWGENDataSet2
        '
        Me.APWGENDataSet2.DataSetName = "APWGENDataSet2"
        Me.APWGENDataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Vw_Y_MonitorAllTableAdapter
        '
        Me.Vw_Y_MonitorAllTableAdapter.ClearBeforeFill = true
        '
        'frmLogDettaglio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1200, 542)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnRimuoviAttività)
        Me.Controls.Add(Me.btnScarica)
        Me.Controls.Add(Me.lblAttivita)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Calibri", 9!)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(687, 368)
        Me.Name = "frmLogDettaglio"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DETTAGLIO COMANDO"
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        CType(Me.Grid_Monitor,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.VwYMonitorAllBindingSource,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.APWGENDataSet2,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAttivita As System.Windows.Forms.Label
    Friend WithEvents txtDataIn As System.Windows.Forms.TextBox
    Friend WithEvents txtNomeUtente As System.Windows.Forms.TextBox
    Friend WithEvents txtCodiceSessione As System.Windows.Forms.TextBox
    Friend WithEvents txtDettaglio As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtStato As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDataOut As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDB As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtcodStato As System.Windows.Forms.TextBox
    Friend WithEvents btnScarica As System.Windows.Forms.Button
    Friend WithEvents btnRimuoviAttività As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid_Monitor As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents APWGENDataSet2 As APP_Monitor.APWGENDataSet2
    Friend WithEvents VwYMonitorAllBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_Y_MonitorAllTableAdapter As APP_Monitor.APWGENDataSet2TableAdapters.vw_Y_MonitorAllTableAdapter
End Class
