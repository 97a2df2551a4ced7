<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainXML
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
        Me.CSelezione = New FeniceUC.cnt_Selezione()
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.txtPercorso = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.FrameTipoFile = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.btnSelezionePercorso = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameTipoFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'CSelezione
        '
        Me.CSelezione.Cursor = System.Windows.Forms.Cursors.Default
        Me.CSelezione.ElencoErog = "000"
        Me.CSelezione.ElencoPerc = Nothing
        Me.CSelezione.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CSelezione.Location = New System.Drawing.Point(2, 1)
        Me.CSelezione.Name = "CSelezione"
        Me.CSelezione.OrdiPerc = 1
        Me.CSelezione.Size = New System.Drawing.Size(624, 473)
        Me.CSelezione.TabIndex = 1
        Me.CSelezione.TipoArch = 1
        '
        'Pulsantiera
        '
        Me.Pulsantiera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(2, 569)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(715, 53)
        Me.Pulsantiera.TabIndex = 2
        '
        'txtPercorso
        '
        Me.txtPercorso.Enabled = False
        Me.txtPercorso.Location = New System.Drawing.Point(12, 497)
        Me.txtPercorso.Multiline = True
        Me.txtPercorso.Name = "txtPercorso"
        Me.txtPercorso.Size = New System.Drawing.Size(423, 39)
        Me.txtPercorso.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 479)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 14)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Percorso esportazione:"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 628)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(715, 22)
        Me.C1StatusBar1.VisualStyle = CType(4, C1.Win.C1Ribbon.VisualStyle)
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Label"
        '
        'FrameTipoFile
        '
        Me.FrameTipoFile.Controls.Add(Me.RadioButton2)
        Me.FrameTipoFile.Controls.Add(Me.RadioButton1)
        Me.FrameTipoFile.Location = New System.Drawing.Point(471, 475)
        Me.FrameTipoFile.Name = "FrameTipoFile"
        Me.FrameTipoFile.Size = New System.Drawing.Size(235, 77)
        Me.FrameTipoFile.TabIndex = 9
        Me.FrameTipoFile.TabStop = False
        Me.FrameTipoFile.Text = "Tipo File"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(15, 43)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(161, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Quote TFR maturato in CIGS"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(210, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Ticket Licenziamento ex DL. 109/2018"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'btnSelezionePercorso
        '
        Me.btnSelezionePercorso.Location = New System.Drawing.Point(441, 513)
        Me.btnSelezionePercorso.Name = "btnSelezionePercorso"
        Me.btnSelezionePercorso.Size = New System.Drawing.Size(24, 23)
        Me.btnSelezionePercorso.TabIndex = 10
        Me.btnSelezionePercorso.Text = "..."
        Me.btnSelezionePercorso.UseVisualStyleBackColor = True
        '
        'frmMainXML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(715, 650)
        Me.Controls.Add(Me.btnSelezionePercorso)
        Me.Controls.Add(Me.FrameTipoFile)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.txtPercorso)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.CSelezione)
        Me.Name = "frmMainXML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ESPORTAZIONE XML INPS"
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameTipoFile.ResumeLayout(False)
        Me.FrameTipoFile.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CSelezione As FeniceUC.cnt_Selezione
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents txtPercorso As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents FrameTipoFile As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnSelezionePercorso As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
