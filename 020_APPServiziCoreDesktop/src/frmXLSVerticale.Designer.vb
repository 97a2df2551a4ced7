<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmXLSVerticale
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Pulsantiera = New FeniceUCCore.ucPulsantiera()
        btnSelezionePercorso = New Button()
        txtPercorso = New TextBox()
        Label4 = New Label()
        Grid1 = New C1.Win.FlexGrid.C1FlexGrid()
        chkInizializzaPerc = New CheckBox()
        chkCreaEroganti = New CheckBox()
        OpenFileDialog1 = New OpenFileDialog()
        CType(C1StatusBar1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Grid1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' C1StatusBar1
        ' 
        C1StatusBar1.LeftPaneItems.Add(RibbonLabel1)
        C1StatusBar1.Location = New Point(0, 529)
        C1StatusBar1.Name = "C1StatusBar1"
        C1StatusBar1.Size = New Size(898, 22)
        ' 
        ' RibbonLabel1
        ' 
        RibbonLabel1.Name = "RibbonLabel1"
        RibbonLabel1.Text = "Label"
        ' 
        ' Pulsantiera
        ' 
        Pulsantiera.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Pulsantiera.BorderStyle = BorderStyle.FixedSingle
        Pulsantiera.Location = New Point(0, 472)
        Pulsantiera.Name = "Pulsantiera"
        Pulsantiera.Size = New Size(898, 51)
        Pulsantiera.TabIndex = 2
        ' 
        ' btnSelezionePercorso
        ' 
        btnSelezionePercorso.Font = New Font("Arial", 8.25F)
        btnSelezionePercorso.Location = New Point(441, 30)
        btnSelezionePercorso.Name = "btnSelezionePercorso"
        btnSelezionePercorso.Size = New Size(24, 25)
        btnSelezionePercorso.TabIndex = 11
        btnSelezionePercorso.Text = "..."
        btnSelezionePercorso.UseVisualStyleBackColor = True
        ' 
        ' txtPercorso
        ' 
        txtPercorso.Enabled = False
        txtPercorso.Font = New Font("Arial", 8.25F)
        txtPercorso.Location = New Point(12, 30)
        txtPercorso.Multiline = True
        txtPercorso.Name = "txtPercorso"
        txtPercorso.Size = New Size(423, 25)
        txtPercorso.TabIndex = 10
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Font = New Font("Calibri", 9F)
        Label4.Location = New Point(9, 10)
        Label4.Name = "Label4"
        Label4.Size = New Size(132, 14)
        Label4.TabIndex = 9
        Label4.Text = "Percorso importazione:"
        ' 
        ' Grid1
        ' 
        Grid1.ColumnInfo = "5,1,0,0,0,-1,Columns:1{Name:""CodErogante"";Caption:""Cod. Erogante"";}" & vbTab & "2{Name:""CodPercipiente"";Caption:""Cod. Percip."";}" & vbTab & "3{Name:""CodDP"";Caption:""DP"";}" & vbTab & "4{Name:""Valore"";Caption:""Valore"";}" & vbTab
        Grid1.Location = New Point(9, 69)
        Grid1.Name = "Grid1"
        Grid1.Rows.Count = 1
        Grid1.Size = New Size(877, 397)
        Grid1.TabIndex = 13
        ' 
        ' chkInizializzaPerc
        ' 
        chkInizializzaPerc.AutoSize = True
        chkInizializzaPerc.Location = New Point(508, 33)
        chkInizializzaPerc.Name = "chkInizializzaPerc"
        chkInizializzaPerc.Size = New Size(162, 19)
        chkInizializzaPerc.TabIndex = 15
        chkInizializzaPerc.Text = "Inizializzazione Percipienti"
        chkInizializzaPerc.UseVisualStyleBackColor = True
        ' 
        ' chkCreaEroganti
        ' 
        chkCreaEroganti.AutoSize = True
        chkCreaEroganti.Location = New Point(686, 33)
        chkCreaEroganti.Name = "chkCreaEroganti"
        chkCreaEroganti.Size = New Size(188, 19)
        chkCreaEroganti.TabIndex = 17
        chkCreaEroganti.Text = "Creazione automatica Eroganti"
        chkCreaEroganti.UseVisualStyleBackColor = True
        ' 
        ' frmXLSVerticale
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(898, 551)
        ControlBox = False
        Controls.Add(chkCreaEroganti)
        Controls.Add(chkInizializzaPerc)
        Controls.Add(Grid1)
        Controls.Add(btnSelezionePercorso)
        Controls.Add(txtPercorso)
        Controls.Add(Label4)
        Controls.Add(Pulsantiera)
        Controls.Add(C1StatusBar1)
        Name = "frmXLSVerticale"
        StartPosition = FormStartPosition.CenterParent
        Text = "IMPORTAZIONE DA EXCEL"
        CType(C1StatusBar1, ComponentModel.ISupportInitialize).EndInit()
        CType(Grid1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents btnSelezionePercorso As Button
    Friend WithEvents txtPercorso As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Grid1 As C1.Win.FlexGrid.C1FlexGrid
    Friend WithEvents chkInizializzaPerc As CheckBox
    Friend WithEvents chkCreaEroganti As CheckBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
