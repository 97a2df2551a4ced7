<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgibilita
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblErogante = New System.Windows.Forms.Label()
        Me.lblProduzione = New System.Windows.Forms.Label()
        Me.lblCFErog = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelDate = New System.Windows.Forms.Panel()
        Me.DTFine = New System.Windows.Forms.DateTimePicker()
        Me.DTInizio = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkScegliDate = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbINPS = New System.Windows.Forms.ComboBox()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.cmbTipoRetribuzione = New System.Windows.Forms.ComboBox()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.txtPercorso = New System.Windows.Forms.TextBox()
        Me.ListaComuni = New DraveRix.ucListaComuni()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pulsantiera
        '
        Me.Pulsantiera.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(1, 448)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(450, 53)
        Me.Pulsantiera.TabIndex = 1
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 507)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(451, 22)
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Label"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 14)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Erogante:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 14)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Produzione:"
        '
        'lblErogante
        '
        Me.lblErogante.AutoSize = True
        Me.lblErogante.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblErogante.Location = New System.Drawing.Point(112, 9)
        Me.lblErogante.Name = "lblErogante"
        Me.lblErogante.Size = New System.Drawing.Size(51, 14)
        Me.lblErogante.TabIndex = 5
        Me.lblErogante.Text = "Erogante"
        '
        'lblProduzione
        '
        Me.lblProduzione.AutoSize = True
        Me.lblProduzione.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblProduzione.Location = New System.Drawing.Point(112, 33)
        Me.lblProduzione.Name = "lblProduzione"
        Me.lblProduzione.Size = New System.Drawing.Size(61, 14)
        Me.lblProduzione.TabIndex = 6
        Me.lblProduzione.Text = "Produzione"
        '
        'lblCFErog
        '
        Me.lblCFErog.AutoSize = True
        Me.lblCFErog.Enabled = False
        Me.lblCFErog.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCFErog.Location = New System.Drawing.Point(357, 9)
        Me.lblCFErog.Name = "lblCFErog"
        Me.lblCFErog.Size = New System.Drawing.Size(41, 14)
        Me.lblCFErog.TabIndex = 7
        Me.lblCFErog.Text = "CFErog"
        Me.lblCFErog.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 14)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Filiale INPS"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 14)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Indirizzo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 14)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Comune"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 177)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 14)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Tipo"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 206)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 14)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Tipo retribuzione"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 235)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 14)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Note"
        '
        'PanelDate
        '
        Me.PanelDate.Controls.Add(Me.DTFine)
        Me.PanelDate.Controls.Add(Me.DTInizio)
        Me.PanelDate.Controls.Add(Me.Label10)
        Me.PanelDate.Controls.Add(Me.Label9)
        Me.PanelDate.Location = New System.Drawing.Point(12, 294)
        Me.PanelDate.Name = "PanelDate"
        Me.PanelDate.Size = New System.Drawing.Size(289, 60)
        Me.PanelDate.TabIndex = 7
        Me.PanelDate.Visible = False
        '
        'DTFine
        '
        Me.DTFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTFine.Location = New System.Drawing.Point(105, 30)
        Me.DTFine.Name = "DTFine"
        Me.DTFine.Size = New System.Drawing.Size(172, 21)
        Me.DTFine.TabIndex = 8
        '
        'DTInizio
        '
        Me.DTInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTInizio.Location = New System.Drawing.Point(105, 3)
        Me.DTInizio.Name = "DTInizio"
        Me.DTInizio.Size = New System.Drawing.Size(172, 21)
        Me.DTInizio.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 14)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Periodo Al"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 14)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Periodo Dal"
        '
        'chkScegliDate
        '
        Me.chkScegliDate.AutoSize = True
        Me.chkScegliDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkScegliDate.Location = New System.Drawing.Point(334, 298)
        Me.chkScegliDate.Name = "chkScegliDate"
        Me.chkScegliDate.Size = New System.Drawing.Size(106, 19)
        Me.chkScegliDate.TabIndex = 8
        Me.chkScegliDate.Text = "Scegli Periodo"
        Me.chkScegliDate.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 372)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 14)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Nome file:"
        '
        'cmbINPS
        '
        Me.cmbINPS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbINPS.FormattingEnabled = True
        Me.cmbINPS.Location = New System.Drawing.Point(115, 77)
        Me.cmbINPS.Name = "cmbINPS"
        Me.cmbINPS.Size = New System.Drawing.Size(172, 23)
        Me.cmbINPS.TabIndex = 1
        '
        'cmbTipo
        '
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Items.AddRange(New Object() {"O - ORDINARIA", "E - ESENTE", "G - GRATUITA"})
        Me.cmbTipo.Location = New System.Drawing.Point(115, 173)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(172, 23)
        Me.cmbTipo.TabIndex = 4
        '
        'cmbTipoRetribuzione
        '
        Me.cmbTipoRetribuzione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoRetribuzione.FormattingEnabled = True
        Me.cmbTipoRetribuzione.Items.AddRange(New Object() {"G - GIORNALIERA", "M - MENSILE"})
        Me.cmbTipoRetribuzione.Location = New System.Drawing.Point(115, 202)
        Me.cmbTipoRetribuzione.Name = "cmbTipoRetribuzione"
        Me.cmbTipoRetribuzione.Size = New System.Drawing.Size(172, 23)
        Me.cmbTipoRetribuzione.TabIndex = 5
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(115, 109)
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(325, 21)
        Me.txtIndirizzo.TabIndex = 2
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(115, 231)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(325, 57)
        Me.txtNote.TabIndex = 6
        '
        'txtPercorso
        '
        Me.txtPercorso.Location = New System.Drawing.Point(17, 390)
        Me.txtPercorso.Multiline = True
        Me.txtPercorso.Name = "txtPercorso"
        Me.txtPercorso.Size = New System.Drawing.Size(423, 39)
        Me.txtPercorso.TabIndex = 9
        '
        'ListaComuni
        '
        Me.ListaComuni.CodiceComune = ""
        Me.ListaComuni.Location = New System.Drawing.Point(115, 141)
        Me.ListaComuni.Name = "ListaComuni"
        Me.ListaComuni.Size = New System.Drawing.Size(325, 24)
        Me.ListaComuni.TabIndex = 3
        '
        'frmAgibilita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 529)
        Me.ControlBox = False
        Me.Controls.Add(Me.ListaComuni)
        Me.Controls.Add(Me.txtPercorso)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.txtIndirizzo)
        Me.Controls.Add(Me.cmbTipoRetribuzione)
        Me.Controls.Add(Me.cmbTipo)
        Me.Controls.Add(Me.cmbINPS)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.chkScegliDate)
        Me.Controls.Add(Me.PanelDate)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCFErog)
        Me.Controls.Add(Me.lblProduzione)
        Me.Controls.Add(Me.lblErogante)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Name = "frmAgibilita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CREAZIONE AGIBILITA' MASSIVA"
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDate.ResumeLayout(False)
        Me.PanelDate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblErogante As Label
    Friend WithEvents lblProduzione As Label
    Friend WithEvents lblCFErog As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents PanelDate As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents chkScegliDate As CheckBox
    Friend WithEvents Label11 As Label
    Friend WithEvents cmbINPS As ComboBox
    Friend WithEvents cmbTipo As ComboBox
    Friend WithEvents cmbTipoRetribuzione As ComboBox
    Friend WithEvents txtIndirizzo As TextBox
    Friend WithEvents txtNote As TextBox
    Friend WithEvents txtPercorso As TextBox
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents DTFine As DateTimePicker
    Friend WithEvents DTInizio As DateTimePicker
    Friend WithEvents ListaComuni As DraveRix.ucListaComuni
End Class
