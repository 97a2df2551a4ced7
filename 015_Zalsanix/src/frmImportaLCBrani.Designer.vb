<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportaLCBrani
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportaLCBrani))
        Me.TV1 = New System.Windows.Forms.TreeView()
        Me.Pulsantiera = New FeniceUC.ucPulsantiera()
        Me.txtCercaLC = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCercaBrano = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TV1
        '
        Me.TV1.CheckBoxes = True
        Me.TV1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TV1.Location = New System.Drawing.Point(3, 2)
        Me.TV1.Name = "TV1"
        Me.TV1.Size = New System.Drawing.Size(457, 523)
        Me.TV1.TabIndex = 0
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BackColor = System.Drawing.Color.Transparent
        Me.Pulsantiera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Location = New System.Drawing.Point(3, 531)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(182, 52)
        Me.Pulsantiera.TabIndex = 1
        '
        'txtCercaLC
        '
        Me.txtCercaLC.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCercaLC.Location = New System.Drawing.Point(290, 526)
        Me.txtCercaLC.Name = "txtCercaLC"
        Me.txtCercaLC.Size = New System.Drawing.Size(170, 26)
        Me.txtCercaLC.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(206, 529)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Label Copy"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(206, 560)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 18)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Brano"
        '
        'txtCercaBrano
        '
        Me.txtCercaBrano.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCercaBrano.Location = New System.Drawing.Point(290, 557)
        Me.txtCercaBrano.Name = "txtCercaBrano"
        Me.txtCercaBrano.Size = New System.Drawing.Size(170, 26)
        Me.txtCercaBrano.TabIndex = 4
        '
        'frmImportaLCBrani
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 585)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCercaBrano)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCercaLC)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.TV1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmImportaLCBrani"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IMPORTAZIONE LABEL COPY - BRANI"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TV1 As System.Windows.Forms.TreeView
    Friend WithEvents Pulsantiera As FeniceUC.ucPulsantiera
    Friend WithEvents txtCercaLC As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCercaBrano As System.Windows.Forms.TextBox
End Class
