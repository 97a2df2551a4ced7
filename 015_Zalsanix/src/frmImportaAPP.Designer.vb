<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportaAPP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportaAPP))
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.CSelezione = New FeniceUC.cnt_Selezione()
        Me.SuspendLayout()
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(12, 439)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(288, 64)
        Me.Pulsantiera.TabIndex = 1
        '
        'CSelezione
        '
        Me.CSelezione.Cursor = System.Windows.Forms.Cursors.Default
        Me.CSelezione.ElencoErog = "000"
        Me.CSelezione.ElencoPerc = Nothing
        Me.CSelezione.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CSelezione.Location = New System.Drawing.Point(0, 2)
        Me.CSelezione.Name = "CSelezione"
        Me.CSelezione.OrdiPerc = 1
        Me.CSelezione.Size = New System.Drawing.Size(624, 473)
        Me.CSelezione.TabIndex = 0
        Me.CSelezione.TipoArch = FeniceUC.cnt_Selezione.enumTipoArch.EsecutoriDB
        '
        'frmImportaAPP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.CSelezione)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmImportaAPP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IMPORTAZIONE ARTISTI DA ALAPAGPLUS"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CSelezione As FeniceUC.cnt_Selezione
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
End Class
