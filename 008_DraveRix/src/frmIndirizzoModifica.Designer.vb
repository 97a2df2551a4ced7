<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIndirizzoModifica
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
    'Non modificarla mai con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Me.ListaComuni = New DraveRix.ucListaComuni()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.txtCodComune = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCAP = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DTFine = New System.Windows.Forms.TextBox()
        Me.DTInizio = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 114)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(717, 51)
        Me.Pulsantiera.TabIndex = 35
        '
        'ListaComuni
        '
        Me.ListaComuni.CodiceComune = ""
        Me.ListaComuni.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ListaComuni.Location = New System.Drawing.Point(80, 44)
        Me.ListaComuni.Name = "ListaComuni"
        Me.ListaComuni.SelectedValue = Nothing
        Me.ListaComuni.Size = New System.Drawing.Size(326, 23)
        Me.ListaComuni.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 15)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Indirizzo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 15)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Comune"
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(80, 6)
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(613, 23)
        Me.txtIndirizzo.TabIndex = 1
        '
        'txtCodComune
        '
        Me.txtCodComune.Enabled = False
        Me.txtCodComune.Location = New System.Drawing.Point(502, 44)
        Me.txtCodComune.Name = "txtCodComune"
        Me.txtCodComune.Size = New System.Drawing.Size(66, 23)
        Me.txtCodComune.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(412, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 15)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Cod. Comune"
        '
        'txtCAP
        '
        Me.txtCAP.Location = New System.Drawing.Point(627, 44)
        Me.txtCAP.Name = "txtCAP"
        Me.txtCAP.Size = New System.Drawing.Size(66, 23)
        Me.txtCAP.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(591, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 15)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "CAP"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 15)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Data Inizio"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(221, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 15)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Data Fine"
        '
        'DTFine
        '
        Me.DTFine.Enabled = False
        Me.DTFine.Location = New System.Drawing.Point(283, 79)
        Me.DTFine.Name = "DTFine"
        Me.DTFine.Size = New System.Drawing.Size(98, 23)
        Me.DTFine.TabIndex = 6
        '
        'DTInizio
        '
        Me.DTInizio.Enabled = False
        Me.DTInizio.Location = New System.Drawing.Point(80, 76)
        Me.DTInizio.Name = "DTInizio"
        Me.DTInizio.Size = New System.Drawing.Size(98, 23)
        Me.DTInizio.TabIndex = 5
        '
        'frmIndirizzoModifica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 165)
        Me.ControlBox = False
        Me.Controls.Add(Me.DTInizio)
        Me.Controls.Add(Me.DTFine)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCAP)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCodComune)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtIndirizzo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListaComuni)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Name = "frmIndirizzoModifica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmIndirizzoModifica"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents ListaComuni As DraveRix.ucListaComuni
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtIndirizzo As TextBox
    Friend WithEvents txtCodComune As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtCAP As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents DTFine As TextBox
    Friend WithEvents DTInizio As TextBox
End Class
