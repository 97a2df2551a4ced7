<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebBrowser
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
        WebView1 = New Microsoft.Web.WebView2.WinForms.WebView2()
        Pulsantiera = New ucPulsantiera()
        FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        CType(WebView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(FileSystemWatcher1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' WebView1
        ' 
        WebView1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom
        WebView1.CreationProperties = Nothing
        WebView1.DefaultBackgroundColor = Color.White
        WebView1.Location = New Point(1, 2)
        WebView1.Name = "WebView1"
        WebView1.Size = New Size(797, 391)
        WebView1.TabIndex = 0
        WebView1.ZoomFactor = 1R
        ' 
        ' Pulsantiera
        ' 
        Pulsantiera.BorderStyle = BorderStyle.FixedSingle
        Pulsantiera.Dock = DockStyle.Bottom
        Pulsantiera.Location = New Point(0, 399)
        Pulsantiera.Name = "Pulsantiera"
        Pulsantiera.Size = New Size(800, 51)
        Pulsantiera.TabIndex = 1
        ' 
        ' FileSystemWatcher1
        ' 
        FileSystemWatcher1.EnableRaisingEvents = True
        FileSystemWatcher1.SynchronizingObject = Me
        ' 
        ' frmWebBrowser
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(800, 450)
        Controls.Add(Pulsantiera)
        Controls.Add(WebView1)
        Name = "frmWebBrowser"
        Text = "frmWebBrowser"
        WindowState = FormWindowState.Maximized
        CType(WebView1, ComponentModel.ISupportInitialize).EndInit()
        CType(FileSystemWatcher1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents WebView1 As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents Pulsantiera As ucPulsantiera
    Friend WithEvents FileSystemWatcher1 As IO.FileSystemWatcher
End Class
