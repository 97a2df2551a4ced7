<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnagPercipientiLogin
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
        Pulsantiera = New FeniceUCCore.ucPulsantiera
        lblEmail = New System.Windows.Forms.Label
        lblSituazioneLogin = New System.Windows.Forms.Label
        Grid1 = New FeniceUCCore.ucGriglia
        SuspendLayout()
        '
        'Pulsantiera
        '
        Pulsantiera.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        Pulsantiera.Dock = System.Windows.Forms.DockStyle.Bottom
        Pulsantiera.Location = New System.Drawing.Point(0, 434)
        Pulsantiera.Name = "Pulsantiera"
        Pulsantiera.Size = New System.Drawing.Size(492, 51)
        Pulsantiera.TabIndex = 35
        '
        'lblEmail
        '
        lblEmail.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblEmail.Location = New System.Drawing.Point(0, 0)
        lblEmail.Name = "lblEmail"
        lblEmail.Size = New System.Drawing.Size(552, 23)
        lblEmail.TabIndex = 36
        lblEmail.Text = "Label1"
        lblEmail.TextAlign = Drawing.ContentAlignment.MiddleLeft
        '
        'lblSituazioneLogin
        '
        lblSituazioneLogin.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSituazioneLogin.Location = New System.Drawing.Point(0, 23)
        lblSituazioneLogin.Name = "lblSituazioneLogin"
        lblSituazioneLogin.Size = New System.Drawing.Size(552, 84)
        lblSituazioneLogin.TabIndex = 37
        lblSituazioneLogin.Text = "Label1"
        '
        'Grid1
        '

        Grid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)

        Grid1.Location = New System.Drawing.Point(0, 110)
        Grid1.Name = "Grid1"
        Grid1.RowSel = -2
        Grid1.Size = New System.Drawing.Size(492, 318)
        Grid1.TabIndex = 38
        Grid1.ToolTip = ""
        Grid1.TopRow = -1
        '
        'frmAnagPercipientiLogin
        '
        AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(492, 485)
        ControlBox = False
        Controls.Add(Grid1)
        Controls.Add(lblSituazioneLogin)
        Controls.Add(lblEmail)
        Controls.Add(Pulsantiera)
        Name = "frmAnagPercipientiLogin"
        StartPosition = Windows.Forms.FormStartPosition.CenterParent
        Text = "frmAnagPercipientiLogin"
        ResumeLayout(False)

    End Sub
    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblSituazioneLogin As System.Windows.Forms.Label
    Friend WithEvents Grid1 As FeniceUCCore.ucGriglia
End Class
