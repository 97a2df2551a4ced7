<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucListaUtenti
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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ListUtenti = New CheckedListBox()
        Label1 = New Label()
        btnTutti = New Button()
        btnNessuno = New Button()
        SuspendLayout()
        ' 
        ' ListUtenti
        ' 
        ListUtenti.CheckOnClick = True
        ListUtenti.FormattingEnabled = True
        ListUtenti.Location = New Point(3, 34)
        ListUtenti.Name = "ListUtenti"
        ListUtenti.Size = New Size(256, 292)
        ListUtenti.TabIndex = 0
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(3, 10)
        Label1.Name = "Label1"
        Label1.Size = New Size(96, 15)
        Label1.TabIndex = 1
        Label1.Text = "Selezione Utenti"
        ' 
        ' btnTutti
        ' 
        btnTutti.Location = New Point(103, 6)
        btnTutti.Name = "btnTutti"
        btnTutti.Size = New Size(75, 23)
        btnTutti.TabIndex = 2
        btnTutti.Text = "Tutti"
        btnTutti.UseVisualStyleBackColor = True
        ' 
        ' btnNessuno
        ' 
        btnNessuno.Location = New Point(184, 6)
        btnNessuno.Name = "btnNessuno"
        btnNessuno.Size = New Size(75, 23)
        btnNessuno.TabIndex = 3
        btnNessuno.Text = "Nessuno"
        btnNessuno.UseVisualStyleBackColor = True
        ' 
        ' ucListaUtenti
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(btnNessuno)
        Controls.Add(btnTutti)
        Controls.Add(Label1)
        Controls.Add(ListUtenti)
        Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Name = "ucListaUtenti"
        Size = New Size(262, 325)
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ListUtenti As CheckedListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnTutti As Button
    Friend WithEvents btnNessuno As Button

End Class
