<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSelezione
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Può essere modifica in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucSelezione))
        Label1 = New Label()
        btnTuttiErog = New Button()
        btnNessunoErog = New Button()
        lblErogSel = New Label()
        lblPercSel = New Label()
        btnNessunoPerc = New Button()
        btnTuttiPerc = New Button()
        Label3 = New Label()
        PanelPercipienti = New Panel()
        GBOrdinamentoPerc = New GroupBox()
        OPCodice = New RadioButton()
        OPAlfabetico = New RadioButton()
        GBTipoArchivi = New GroupBox()
        AElaborato = New RadioButton()
        APermanente = New RadioButton()
        GridPerc = New C1.Win.FlexGrid.C1FlexGrid()
        GBOrdinamentoErog = New GroupBox()
        OECodice = New RadioButton()
        OEAlfabetico = New RadioButton()
        btnLegendaColonne = New Button()
        GridErog = New C1.Win.FlexGrid.C1FlexGrid()
        PanelPercipienti.SuspendLayout()
        GBOrdinamentoPerc.SuspendLayout()
        GBTipoArchivi.SuspendLayout()
        CType(GridPerc, ComponentModel.ISupportInitialize).BeginInit()
        GBOrdinamentoErog.SuspendLayout()
        CType(GridErog, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Arial", 9F, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = Color.DodgerBlue
        Label1.Location = New Point(3, 7)
        Label1.Name = "Label1"
        Label1.Size = New Size(112, 15)
        Label1.TabIndex = 1
        Label1.Text = "Selezione Eroganti"
        ' 
        ' btnTuttiErog
        ' 
        btnTuttiErog.Location = New Point(200, 4)
        btnTuttiErog.Name = "btnTuttiErog"
        btnTuttiErog.Size = New Size(75, 23)
        btnTuttiErog.TabIndex = 2
        btnTuttiErog.Text = "Tutti"
        btnTuttiErog.UseVisualStyleBackColor = True
        ' 
        ' btnNessunoErog
        ' 
        btnNessunoErog.Location = New Point(281, 4)
        btnNessunoErog.Name = "btnNessunoErog"
        btnNessunoErog.Size = New Size(75, 23)
        btnNessunoErog.TabIndex = 3
        btnNessunoErog.Text = "Nessuno"
        btnNessunoErog.UseVisualStyleBackColor = True
        ' 
        ' lblErogSel
        ' 
        lblErogSel.AutoSize = True
        lblErogSel.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblErogSel.Location = New Point(3, 284)
        lblErogSel.Name = "lblErogSel"
        lblErogSel.Size = New Size(59, 14)
        lblErogSel.TabIndex = 4
        lblErogSel.Text = "Selezionati"
        ' 
        ' lblPercSel
        ' 
        lblPercSel.AutoSize = True
        lblPercSel.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblPercSel.Location = New Point(9, 285)
        lblPercSel.Name = "lblPercSel"
        lblPercSel.Size = New Size(59, 14)
        lblPercSel.TabIndex = 9
        lblPercSel.Text = "Selezionati"
        ' 
        ' btnNessunoPerc
        ' 
        btnNessunoPerc.Location = New Point(506, 4)
        btnNessunoPerc.Name = "btnNessunoPerc"
        btnNessunoPerc.Size = New Size(75, 23)
        btnNessunoPerc.TabIndex = 8
        btnNessunoPerc.Text = "Nessuno"
        btnNessunoPerc.UseVisualStyleBackColor = True
        ' 
        ' btnTuttiPerc
        ' 
        btnTuttiPerc.Location = New Point(424, 4)
        btnTuttiPerc.Name = "btnTuttiPerc"
        btnTuttiPerc.Size = New Size(75, 23)
        btnTuttiPerc.TabIndex = 7
        btnTuttiPerc.Text = "Tutti"
        btnTuttiPerc.UseVisualStyleBackColor = True
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Arial", 9F, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label3.ForeColor = Color.DodgerBlue
        Label3.Location = New Point(9, 8)
        Label3.Name = "Label3"
        Label3.Size = New Size(124, 15)
        Label3.TabIndex = 6
        Label3.Text = "Selezione Percipienti"
        ' 
        ' PanelPercipienti
        ' 
        PanelPercipienti.Controls.Add(GBOrdinamentoPerc)
        PanelPercipienti.Controls.Add(GBTipoArchivi)
        PanelPercipienti.Controls.Add(GridPerc)
        PanelPercipienti.Controls.Add(btnNessunoPerc)
        PanelPercipienti.Controls.Add(lblPercSel)
        PanelPercipienti.Controls.Add(Label3)
        PanelPercipienti.Controls.Add(btnTuttiPerc)
        PanelPercipienti.Location = New Point(362, 0)
        PanelPercipienti.Name = "PanelPercipienti"
        PanelPercipienti.Size = New Size(588, 391)
        PanelPercipienti.TabIndex = 10
        ' 
        ' GBOrdinamentoPerc
        ' 
        GBOrdinamentoPerc.Controls.Add(OPCodice)
        GBOrdinamentoPerc.Controls.Add(OPAlfabetico)
        GBOrdinamentoPerc.Font = New Font("Arial", 9F, FontStyle.Italic)
        GBOrdinamentoPerc.ForeColor = Color.DodgerBlue
        GBOrdinamentoPerc.Location = New Point(135, 306)
        GBOrdinamentoPerc.Name = "GBOrdinamentoPerc"
        GBOrdinamentoPerc.Size = New Size(117, 73)
        GBOrdinamentoPerc.TabIndex = 14
        GBOrdinamentoPerc.TabStop = False
        GBOrdinamentoPerc.Text = "Ordin. Percipienti"
        ' 
        ' OPCodice
        ' 
        OPCodice.AutoSize = True
        OPCodice.Checked = True
        OPCodice.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OPCodice.ForeColor = Color.Black
        OPCodice.Location = New Point(13, 44)
        OPCodice.Name = "OPCodice"
        OPCodice.Size = New Size(83, 19)
        OPCodice.TabIndex = 1
        OPCodice.TabStop = True
        OPCodice.Text = "Per codice"
        OPCodice.UseVisualStyleBackColor = True
        ' 
        ' OPAlfabetico
        ' 
        OPAlfabetico.AutoSize = True
        OPAlfabetico.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OPAlfabetico.ForeColor = Color.Black
        OPAlfabetico.Location = New Point(12, 20)
        OPAlfabetico.Name = "OPAlfabetico"
        OPAlfabetico.Size = New Size(78, 19)
        OPAlfabetico.TabIndex = 0
        OPAlfabetico.Text = "Alfabetico"
        OPAlfabetico.UseVisualStyleBackColor = True
        ' 
        ' GBTipoArchivi
        ' 
        GBTipoArchivi.Controls.Add(AElaborato)
        GBTipoArchivi.Controls.Add(APermanente)
        GBTipoArchivi.Font = New Font("Arial", 9F, FontStyle.Italic)
        GBTipoArchivi.ForeColor = Color.DodgerBlue
        GBTipoArchivi.Location = New Point(12, 306)
        GBTipoArchivi.Name = "GBTipoArchivi"
        GBTipoArchivi.Size = New Size(117, 73)
        GBTipoArchivi.TabIndex = 13
        GBTipoArchivi.TabStop = False
        GBTipoArchivi.Text = "Tipo Archivi"
        ' 
        ' AElaborato
        ' 
        AElaborato.AutoSize = True
        AElaborato.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        AElaborato.ForeColor = Color.Black
        AElaborato.Location = New Point(13, 44)
        AElaborato.Name = "AElaborato"
        AElaborato.Size = New Size(78, 19)
        AElaborato.TabIndex = 1
        AElaborato.Text = "Elaborato"
        AElaborato.UseVisualStyleBackColor = True
        ' 
        ' APermanente
        ' 
        APermanente.AutoSize = True
        APermanente.Checked = True
        APermanente.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        APermanente.ForeColor = Color.Black
        APermanente.Location = New Point(12, 20)
        APermanente.Name = "APermanente"
        APermanente.Size = New Size(93, 19)
        APermanente.TabIndex = 0
        APermanente.TabStop = True
        APermanente.Text = "Permanente"
        APermanente.UseVisualStyleBackColor = True
        ' 
        ' GridPerc
        ' 
        GridPerc.AllowEditing = False
        GridPerc.AllowFiltering = True
        GridPerc.ColumnInfo = resources.GetString("GridPerc.ColumnInfo")
        GridPerc.Location = New Point(12, 32)
        GridPerc.Name = "GridPerc"
        GridPerc.Rows.Count = 1
        GridPerc.SelectionMode = C1.Win.FlexGrid.SelectionModeEnum.ListBox
        GridPerc.Size = New Size(569, 249)
        GridPerc.StyleInfo = resources.GetString("GridPerc.StyleInfo")
        GridPerc.TabIndex = 10
        GridPerc.UseCompatibleTextRendering = True
        ' 
        ' GBOrdinamentoErog
        ' 
        GBOrdinamentoErog.Controls.Add(OECodice)
        GBOrdinamentoErog.Controls.Add(OEAlfabetico)
        GBOrdinamentoErog.Font = New Font("Arial", 9F, FontStyle.Italic)
        GBOrdinamentoErog.ForeColor = Color.DodgerBlue
        GBOrdinamentoErog.Location = New Point(3, 306)
        GBOrdinamentoErog.Name = "GBOrdinamentoErog"
        GBOrdinamentoErog.Size = New Size(117, 73)
        GBOrdinamentoErog.TabIndex = 13
        GBOrdinamentoErog.TabStop = False
        GBOrdinamentoErog.Text = "Ordin. Eroganti"
        ' 
        ' OECodice
        ' 
        OECodice.AutoSize = True
        OECodice.Checked = True
        OECodice.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OECodice.ForeColor = Color.Black
        OECodice.Location = New Point(13, 44)
        OECodice.Name = "OECodice"
        OECodice.Size = New Size(83, 19)
        OECodice.TabIndex = 1
        OECodice.TabStop = True
        OECodice.Text = "Per codice"
        OECodice.UseVisualStyleBackColor = True
        ' 
        ' OEAlfabetico
        ' 
        OEAlfabetico.AutoSize = True
        OEAlfabetico.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OEAlfabetico.ForeColor = Color.Black
        OEAlfabetico.Location = New Point(12, 20)
        OEAlfabetico.Name = "OEAlfabetico"
        OEAlfabetico.Size = New Size(78, 19)
        OEAlfabetico.TabIndex = 0
        OEAlfabetico.Text = "Alfabetico"
        OEAlfabetico.UseVisualStyleBackColor = True
        ' 
        ' btnLegendaColonne
        ' 
        btnLegendaColonne.Image = My.Resources.Resource1.Help24
        btnLegendaColonne.Location = New Point(304, 342)
        btnLegendaColonne.Name = "btnLegendaColonne"
        btnLegendaColonne.Size = New Size(52, 37)
        btnLegendaColonne.TabIndex = 14
        btnLegendaColonne.UseVisualStyleBackColor = True
        ' 
        ' GridErog
        ' 
        GridErog.AllowEditing = False
        GridErog.AllowFiltering = True
        GridErog.ColumnInfo = "1,1,0,0,0,-1,Columns:"
        GridErog.Location = New Point(3, 32)
        GridErog.Name = "GridErog"
        GridErog.Rows.Count = 1
        GridErog.SelectionMode = C1.Win.FlexGrid.SelectionModeEnum.ListBox
        GridErog.Size = New Size(353, 249)
        GridErog.StyleInfo = resources.GetString("GridErog.StyleInfo")
        GridErog.TabIndex = 15
        GridErog.UseCompatibleTextRendering = True
        ' 
        ' ucSelezione
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(GridErog)
        Controls.Add(btnLegendaColonne)
        Controls.Add(GBOrdinamentoErog)
        Controls.Add(PanelPercipienti)
        Controls.Add(lblErogSel)
        Controls.Add(btnNessunoErog)
        Controls.Add(btnTuttiErog)
        Controls.Add(Label1)
        Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Name = "ucSelezione"
        Size = New Size(974, 400)
        PanelPercipienti.ResumeLayout(False)
        PanelPercipienti.PerformLayout()
        GBOrdinamentoPerc.ResumeLayout(False)
        GBOrdinamentoPerc.PerformLayout()
        GBTipoArchivi.ResumeLayout(False)
        GBTipoArchivi.PerformLayout()
        CType(GridPerc, ComponentModel.ISupportInitialize).EndInit()
        GBOrdinamentoErog.ResumeLayout(False)
        GBOrdinamentoErog.PerformLayout()
        CType(GridErog, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents btnTuttiErog As Button
    Friend WithEvents btnNessunoErog As Button
    Friend WithEvents lblErogSel As Label
    Friend WithEvents lblPercSel As Label
    Friend WithEvents btnNessunoPerc As Button
    Friend WithEvents btnTuttiPerc As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents PanelPercipienti As Panel
    Friend WithEvents GridPerc As C1.Win.FlexGrid.C1FlexGrid
    Friend WithEvents GBOrdinamentoPerc As GroupBox
    Friend WithEvents OPCodice As RadioButton
    Friend WithEvents OPAlfabetico As RadioButton
    Friend WithEvents GBTipoArchivi As GroupBox
    Friend WithEvents AElaborato As RadioButton
    Friend WithEvents APermanente As RadioButton
    Friend WithEvents GBOrdinamentoErog As GroupBox
    Friend WithEvents OECodice As RadioButton
    Friend WithEvents OEAlfabetico As RadioButton
    Friend WithEvents btnLegendaColonne As Button
    Friend WithEvents GridErog As C1.Win.FlexGrid.C1FlexGrid
End Class
