<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        pnlLogo = New Panel()
        pnlLogo_sh = New Panel()
        pnlLogo_azienda = New Panel()
        Versione = New Label()
        Copyright = New Label()
        lblTestoLibero = New Label()
        SuspendLayout()
        ' 
        ' pnlLogo
        ' 
        pnlLogo.BackColor = Color.Transparent
        resources.ApplyResources(pnlLogo, "pnlLogo")
        pnlLogo.Name = "pnlLogo"
        ' 
        ' pnlLogo_sh
        ' 
        pnlLogo_sh.BackColor = Color.Transparent
        resources.ApplyResources(pnlLogo_sh, "pnlLogo_sh")
        pnlLogo_sh.Name = "pnlLogo_sh"
        ' 
        ' pnlLogo_azienda
        ' 
        pnlLogo_azienda.BackColor = Color.Transparent
        resources.ApplyResources(pnlLogo_azienda, "pnlLogo_azienda")
        pnlLogo_azienda.Name = "pnlLogo_azienda"
        ' 
        ' Versione
        ' 
        Versione.BackColor = Color.Transparent
        resources.ApplyResources(Versione, "Versione")
        Versione.ForeColor = Color.Black
        Versione.Name = "Versione"
        ' 
        ' Copyright
        ' 
        Copyright.BackColor = Color.Transparent
        resources.ApplyResources(Copyright, "Copyright")
        Copyright.ForeColor = Color.Black
        Copyright.Name = "Copyright"
        ' 
        ' lblTestoLibero
        ' 
        lblTestoLibero.BackColor = Color.Transparent
        resources.ApplyResources(lblTestoLibero, "lblTestoLibero")
        lblTestoLibero.ForeColor = Color.Black
        lblTestoLibero.Name = "lblTestoLibero"
        ' 
        ' frmSplash
        ' 
        resources.ApplyResources(Me, "$this")
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.White
        ControlBox = False
        Controls.Add(lblTestoLibero)
        Controls.Add(Copyright)
        Controls.Add(Versione)
        Controls.Add(pnlLogo_azienda)
        Controls.Add(pnlLogo_sh)
        Controls.Add(pnlLogo)
        ForeColor = Color.DarkGreen
        FormBorderStyle = FormBorderStyle.FixedDialog
        KeyPreview = True
        Name = "frmSplash"
        ResumeLayout(False)
    End Sub

    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlLogo_sh As System.Windows.Forms.Panel
    Friend WithEvents pnlLogo_azienda As System.Windows.Forms.Panel
    Friend WithEvents Versione As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents lblTestoLibero As System.Windows.Forms.Label
End Class
