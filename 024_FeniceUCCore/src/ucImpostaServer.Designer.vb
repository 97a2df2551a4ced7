<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucImpostaServer
    Inherits System.Windows.Forms.UserControl

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        cntServer = New ucListaServerSQL
        Pulsantiera = New ucPulsantiera
        SuspendLayout()
        ' 
        ' cntServer
        ' 
        cntServer.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cntServer.Location = New Point(3, 4)
        cntServer.Name = "cntServer"
        cntServer.NomeServer = ""
        cntServer.Size = New Size(336, 34)
        cntServer.TabIndex = 0
        ' 
        ' Pulsantiera
        ' 
        Pulsantiera.BackColor = Color.Transparent
        Pulsantiera.BackgroundImageLayout = ImageLayout.Stretch
        Pulsantiera.BorderStyle = BorderStyle.FixedSingle
        Pulsantiera.Location = New Point(6, 43)
        Pulsantiera.Name = "Pulsantiera"
        Pulsantiera.Size = New Size(227, 52)
        Pulsantiera.TabIndex = 1
        ' 
        ' ucImpostaServer
        ' 
        AutoScaleDimensions = New SizeF(6F, 14F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(Pulsantiera)
        Controls.Add(cntServer)
        Font = New Font("Arial", 8.25F)
        Name = "ucImpostaServer"
        Size = New Size(339, 98)
        ResumeLayout(False)
    End Sub

    Friend WithEvents cntServer As ucListaServerSQL
    Friend WithEvents Pulsantiera As ucPulsantiera
End Class
