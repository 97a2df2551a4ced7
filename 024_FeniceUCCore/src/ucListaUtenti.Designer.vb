<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucListaUtenti
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ListUtenti = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnTutti = New System.Windows.Forms.Button()
        Me.btnNessuno = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListUtenti
        '
        Me.ListUtenti.CheckOnClick = True
        Me.ListUtenti.FormattingEnabled = True
        Me.ListUtenti.Location = New System.Drawing.Point(3, 34)
        Me.ListUtenti.Name = "ListUtenti"
        Me.ListUtenti.Size = New System.Drawing.Size(256, 292)
        Me.ListUtenti.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Selezione Utenti"
        '
        'btnTutti
        '
        Me.btnTutti.Location = New System.Drawing.Point(103, 6)
        Me.btnTutti.Name = "btnTutti"
        Me.btnTutti.Size = New System.Drawing.Size(75, 23)
        Me.btnTutti.TabIndex = 2
        Me.btnTutti.Text = "Tutti"
        Me.btnTutti.UseVisualStyleBackColor = True
        '
        'btnNessuno
        '
        Me.btnNessuno.Location = New System.Drawing.Point(184, 6)
        Me.btnNessuno.Name = "btnNessuno"
        Me.btnNessuno.Size = New System.Drawing.Size(75, 23)
        Me.btnNessuno.TabIndex = 3
        Me.btnNessuno.Text = "Nessuno"
        Me.btnNessuno.UseVisualStyleBackColor = True
        '
        'ucListaUtenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnNessuno)
        Me.Controls.Add(Me.btnTutti)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListUtenti)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucListaUtenti"
        Me.Size = New System.Drawing.Size(262, 325)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ListUtenti As CheckedListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnTutti As Button
    Friend WithEvents btnNessuno As Button
End Class
