<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmXMLExport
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
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.txtPercorso = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSelezionePercorso = New System.Windows.Forms.Button()
        Me.FrameTipoFile = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameTipoFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pulsantiera
        '
        Me.Pulsantiera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 555)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(718, 51)
        Me.Pulsantiera.TabIndex = 1
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 612)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(719, 22)
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Label"
        '
        'txtPercorso
        '
        Me.txtPercorso.Enabled = False
        Me.txtPercorso.Location = New System.Drawing.Point(12, 511)
        Me.txtPercorso.Multiline = True
        Me.txtPercorso.Name = "txtPercorso"
        Me.txtPercorso.Size = New System.Drawing.Size(423, 39)
        Me.txtPercorso.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 491)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Percorso esportazione:"
        '
        'btnSelezionePercorso
        '
        Me.btnSelezionePercorso.Location = New System.Drawing.Point(441, 527)
        Me.btnSelezionePercorso.Name = "btnSelezionePercorso"
        Me.btnSelezionePercorso.Size = New System.Drawing.Size(24, 23)
        Me.btnSelezionePercorso.TabIndex = 5
        Me.btnSelezionePercorso.Text = "..."
        Me.btnSelezionePercorso.UseVisualStyleBackColor = True
        '
        'FrameTipoFile
        '
        Me.FrameTipoFile.Controls.Add(Me.RadioButton2)
        Me.FrameTipoFile.Controls.Add(Me.RadioButton1)
        Me.FrameTipoFile.Location = New System.Drawing.Point(471, 474)
        Me.FrameTipoFile.Name = "FrameTipoFile"
        Me.FrameTipoFile.Size = New System.Drawing.Size(236, 76)
        Me.FrameTipoFile.TabIndex = 6
        Me.FrameTipoFile.TabStop = False
        Me.FrameTipoFile.Text = "Tipo File"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 43)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(174, 19)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Quote TFR maturato in CIGS"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(221, 19)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Ticket Licenziamento ex DL. 109/2018"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'frmXMLExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 634)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrameTipoFile)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSelezionePercorso)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.txtPercorso)
        Me.Name = "frmXMLExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmXMLExport"
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameTipoFile.ResumeLayout(False)
        Me.FrameTipoFile.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents txtPercorso As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnSelezionePercorso As Button
    Friend WithEvents FrameTipoFile As GroupBox
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
End Class
