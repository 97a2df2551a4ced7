<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmF24Crediti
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
        Me.GridCrediti = New FeniceUCCore.ucGriglia()
        Me.GridRecuperi = New FeniceUCCore.ucGriglia()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.btnCreditiElimina = New FeniceUCCore.ucPulsante()
        Me.btnRecuperiAggiungi = New FeniceUCCore.ucPulsante()
        Me.btnCreditiAggiungi = New FeniceUCCore.ucPulsante()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.btnRecuperiElimina = New FeniceUCCore.ucPulsante()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pulsantiera
        '
        Me.Pulsantiera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulsantiera.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 532)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(850, 53)
        Me.Pulsantiera.TabIndex = 1
        '
        'GridCrediti
        '
        Me.GridCrediti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridCrediti.Location = New System.Drawing.Point(3, 3)
        Me.GridCrediti.Name = "GridCrediti"
        Me.GridCrediti.RowSel = -2
        Me.GridCrediti.Size = New System.Drawing.Size(700, 260)
        Me.GridCrediti.TabIndex = 2
        Me.GridCrediti.ToolTip = ""
        Me.GridCrediti.TopRow = -1
        Me.GridCrediti.VisualizzaMenuContestuale = False
        '
        'GridRecuperi
        '
        Me.GridRecuperi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridRecuperi.Location = New System.Drawing.Point(3, 3)
        Me.GridRecuperi.Name = "GridRecuperi"
        Me.GridRecuperi.RowSel = -2
        Me.GridRecuperi.Size = New System.Drawing.Size(700, 253)
        Me.GridRecuperi.TabIndex = 3
        Me.GridRecuperi.ToolTip = ""
        Me.GridRecuperi.TopRow = -1
        Me.GridRecuperi.VisualizzaMenuContestuale = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(850, 532)
        Me.SplitContainer2.SplitterDistance = 266
        Me.SplitContainer2.TabIndex = 4
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GridCrediti)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCreditiElimina)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRecuperiAggiungi)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCreditiAggiungi)
        Me.SplitContainer1.Size = New System.Drawing.Size(850, 266)
        Me.SplitContainer1.SplitterDistance = 706
        Me.SplitContainer1.TabIndex = 0
        '
        'btnCreditiElimina
        '
        Me.btnCreditiElimina.Location = New System.Drawing.Point(9, 62)
        Me.btnCreditiElimina.Name = "btnCreditiElimina"
        Me.btnCreditiElimina.Size = New System.Drawing.Size(116, 53)
        Me.btnCreditiElimina.TabIndex = 1
        '
        'btnRecuperiAggiungi
        '
        Me.btnRecuperiAggiungi.Location = New System.Drawing.Point(9, 121)
        Me.btnRecuperiAggiungi.Name = "btnRecuperiAggiungi"
        Me.btnRecuperiAggiungi.Size = New System.Drawing.Size(116, 53)
        Me.btnRecuperiAggiungi.TabIndex = 1
        '
        'btnCreditiAggiungi
        '
        Me.btnCreditiAggiungi.Location = New System.Drawing.Point(9, 3)
        Me.btnCreditiAggiungi.Name = "btnCreditiAggiungi"
        Me.btnCreditiAggiungi.Size = New System.Drawing.Size(116, 53)
        Me.btnCreditiAggiungi.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.GridRecuperi)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnRecuperiElimina)
        Me.SplitContainer3.Size = New System.Drawing.Size(850, 262)
        Me.SplitContainer3.SplitterDistance = 706
        Me.SplitContainer3.TabIndex = 1
        Me.SplitContainer3.Visible = False
        '
        'btnRecuperiElimina
        '
        Me.btnRecuperiElimina.Location = New System.Drawing.Point(9, 3)
        Me.btnRecuperiElimina.Name = "btnRecuperiElimina"
        Me.btnRecuperiElimina.Size = New System.Drawing.Size(116, 53)
        Me.btnRecuperiElimina.TabIndex = 2
        '
        'frmF24Crediti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 585)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer2)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Name = "frmF24Crediti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Crediti F24"
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents GridCrediti As FeniceUCCore.ucGriglia
    Friend WithEvents GridRecuperi As FeniceUCCore.ucGriglia
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents btnCreditiElimina As FeniceUCCore.ucPulsante
    Friend WithEvents btnCreditiAggiungi As FeniceUCCore.ucPulsante
    Friend WithEvents btnRecuperiElimina As FeniceUCCore.ucPulsante
    Friend WithEvents btnRecuperiAggiungi As FeniceUCCore.ucPulsante
End Class
