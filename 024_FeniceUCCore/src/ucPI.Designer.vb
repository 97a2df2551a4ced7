<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPI
    Inherits FeniceUCCore.ucTextBox

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'E' possibile modificarla in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucPI))
        Me.C1CF = MyBase.C1TX ' the text box of ucTextBox, which this control extends
        Me.C1SuperTooltip1 = New C1.Win.SuperTooltip.C1SuperTooltip(Me.components)
        CType(Me.C1CF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1CF
        '
        Me.C1CF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.C1CF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.C1CF.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.C1CF.Location = New System.Drawing.Point(0, 0)
        Me.C1CF.MaxLength = 11
        Me.C1CF.Name = "C1CF"
        Me.C1CF.Size = New System.Drawing.Size(112, 23)
        Me.C1CF.Styles.Default.BackColor = System.Drawing.Color.White
        Me.C1CF.Styles.Focused.BackColor = System.Drawing.Color.LightCyan
        Me.C1CF.TabIndex = 15
        Me.C1SuperTooltip1.SetToolTip(Me.C1CF, resources.GetString("C1CF.ToolTip"))
        Me.C1CF.Value = ""
        '
        'C1SuperTooltip1
        '
        Me.C1SuperTooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.C1SuperTooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        '
        'ucPI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "ucPI"
        Me.Size = New System.Drawing.Size(112, 23)
        CType(Me.C1CF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1CF As C1.Win.Input.C1TextBox
    Friend WithEvents C1SuperTooltip1 As C1.Win.SuperTooltip.C1SuperTooltip
End Class
