<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIndirizzoData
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
        Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Label1 = New Label()
        DT1 = New DateTimePicker()
        SuspendLayout()
        ' 
        ' Pulsantiera
        ' 
        Pulsantiera.BorderStyle = BorderStyle.FixedSingle
        Pulsantiera.Dock = DockStyle.Bottom
        Pulsantiera.Location = New Point(0, 100)
        Pulsantiera.Name = "Pulsantiera"
        Pulsantiera.Size = New Size(289, 51)
        Pulsantiera.TabIndex = 36
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(3, 9)
        Label1.Name = "Label1"
        Label1.Size = New Size(274, 15)
        Label1.TabIndex = 37
        Label1.Text = "Inserire la data di inizio validità del nuovo indirizzo:"
        ' 
        ' DT1
        ' 
        DT1.Format = DateTimePickerFormat.Short
        DT1.Location = New Point(95, 50)
        DT1.Name = "DT1"
        DT1.Size = New Size(93, 23)
        DT1.TabIndex = 38
        ' 
        ' frmIndirizzoData
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(289, 151)
        ControlBox = False
        Controls.Add(DT1)
        Controls.Add(Label1)
        Controls.Add(Pulsantiera)
        Name = "frmIndirizzoData"
        StartPosition = FormStartPosition.CenterParent
        Text = "frmIndirizzoData"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents Label1 As Label
    Friend WithEvents DT1 As DateTimePicker
End Class
