<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistroEventiDettaglio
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pctErrore = New System.Windows.Forms.PictureBox()
        Me.txtDescrizione = New System.Windows.Forms.Label()
        Me.txtDettaglio = New System.Windows.Forms.TextBox()
        Me.Pulsantiera = New FeniceUCCore.ucPulsantiera()
        CType(Me.pctErrore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Label3"
        '
        'pctErrore
        '
        Me.pctErrore.Image = My.Resources.Exclamation48
        Me.pctErrore.Location = New System.Drawing.Point(615, 12)
        Me.pctErrore.Name = "pctErrore"
        Me.pctErrore.Size = New System.Drawing.Size(55, 50)
        Me.pctErrore.TabIndex = 4
        Me.pctErrore.TabStop = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.AutoSize = True
        Me.txtDescrizione.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(22, 130)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(79, 16)
        Me.txtDescrizione.TabIndex = 5
        Me.txtDescrizione.Text = "Descrizione:"
        '
        'txtDettaglio
        '
        Me.txtDettaglio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDettaglio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDettaglio.Location = New System.Drawing.Point(22, 162)
        Me.txtDettaglio.Multiline = True
        Me.txtDettaglio.Name = "txtDettaglio"
        Me.txtDettaglio.ReadOnly = True
        Me.txtDettaglio.Size = New System.Drawing.Size(648, 265)
        Me.txtDettaglio.TabIndex = 6
        Me.txtDettaglio.TabStop = False
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 470)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(682, 51)
        Me.Pulsantiera.TabIndex = 7
        '
        'frmRegistroEventiDettaglio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 521)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.txtDettaglio)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.pctErrore)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmRegistroEventiDettaglio"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DETTAGLIO EVENTO"
        CType(Me.pctErrore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents pctErrore As PictureBox
    Friend WithEvents txtDescrizione As Label
    Friend WithEvents txtDettaglio As TextBox
    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
End Class
