<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDuplicheAutoEdita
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Me.cmbVersioneSchema = New DraveRix.ucComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GridDuplicheDett = New FeniceUCCore.ucGriglia()
        Me.lblValoriConsentiti = New System.Windows.Forms.Label()
        Me.lblRigheCopiate = New System.Windows.Forms.Label()
        Me.UCCreaSchema = New DraveRix.ucDuplicheCreaSchema()
        Me.SuspendLayout()
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 397)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(906, 53)
        Me.Pulsantiera.TabIndex = 2
        '
        'cmbVersioneSchema
        '
        Me.cmbVersioneSchema.DataMember = ""
        Me.cmbVersioneSchema.DataSource = Nothing
        Me.cmbVersioneSchema.Descrizione = Nothing
        Me.cmbVersioneSchema.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmbVersioneSchema.ItemsDataSource = Nothing
        Me.cmbVersioneSchema.Location = New System.Drawing.Point(114, 12)
        Me.cmbVersioneSchema.Name = "cmbVersioneSchema"
        Me.cmbVersioneSchema.Size = New System.Drawing.Size(325, 23)
        Me.cmbVersioneSchema.TabIndex = 3
        Me.cmbVersioneSchema.Tooltip = Nothing
        Me.cmbVersioneSchema.Valore = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Versione Schema"
        '
        'GridDuplicheDett
        '
        Me.GridDuplicheDett.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridDuplicheDett.Location = New System.Drawing.Point(0, 41)
        Me.GridDuplicheDett.Name = "GridDuplicheDett"
        Me.GridDuplicheDett.RowSel = -2
        Me.GridDuplicheDett.Size = New System.Drawing.Size(590, 350)
        Me.GridDuplicheDett.TabIndex = 5
        Me.GridDuplicheDett.ToolTip = ""
        Me.GridDuplicheDett.TopRow = -1
        Me.GridDuplicheDett.Visible = False
        '
        'lblValoriConsentiti
        '
        Me.lblValoriConsentiti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblValoriConsentiti.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValoriConsentiti.Location = New System.Drawing.Point(596, 41)
        Me.lblValoriConsentiti.Name = "lblValoriConsentiti"
        Me.lblValoriConsentiti.Size = New System.Drawing.Size(298, 349)
        Me.lblValoriConsentiti.TabIndex = 6
        '
        'lblRigheCopiate
        '
        Me.lblRigheCopiate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRigheCopiate.BackColor = System.Drawing.Color.Cornsilk
        Me.lblRigheCopiate.Location = New System.Drawing.Point(445, 12)
        Me.lblRigheCopiate.Name = "lblRigheCopiate"
        Me.lblRigheCopiate.Size = New System.Drawing.Size(449, 23)
        Me.lblRigheCopiate.TabIndex = 7
        Me.lblRigheCopiate.Text = "Esistono X righe copiate"
        Me.lblRigheCopiate.Visible = False
        '
        'UCCreaSchema
        '
        Me.UCCreaSchema.Location = New System.Drawing.Point(596, 41)
        Me.UCCreaSchema.Name = "UCCreaSchema"
        Me.UCCreaSchema.Size = New System.Drawing.Size(239, 219)
        Me.UCCreaSchema.TabIndex = 8
        Me.UCCreaSchema.Visible = False
        '
        'frmDuplicheAutoEdita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(906, 450)
        Me.Controls.Add(Me.UCCreaSchema)
        Me.Controls.Add(Me.lblRigheCopiate)
        Me.Controls.Add(Me.lblValoriConsentiti)
        Me.Controls.Add(Me.GridDuplicheDett)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbVersioneSchema)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Name = "frmDuplicheAutoEdita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EDITAZIONE DUPLICHE AUTOMATICHE"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents cmbVersioneSchema As ucComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GridDuplicheDett As FeniceUCCore.ucGriglia
    Friend WithEvents lblValoriConsentiti As Label
    Friend WithEvents lblRigheCopiate As Label
    Friend WithEvents UCCreaSchema As ucDuplicheCreaSchema
End Class
