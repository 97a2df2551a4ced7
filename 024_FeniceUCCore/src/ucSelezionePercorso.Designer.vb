<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucSelezionePercorso
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        GBPercorso = New GroupBox()
        txtPercorso = New TextBox()
        btnPercorso = New Button()
        FolderBrowserDialog1 = New FolderBrowserDialog()
        GBPercorso.SuspendLayout()
        SuspendLayout()
        ' 
        ' GBPercorso
        ' 
        GBPercorso.Controls.Add(txtPercorso)
        GBPercorso.Controls.Add(btnPercorso)
        GBPercorso.Font = New Font("Segoe UI", 9F, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        GBPercorso.ForeColor = Color.Blue
        GBPercorso.Location = New Point(0, 0)
        GBPercorso.Name = "GBPercorso"
        GBPercorso.Size = New Size(426, 49)
        GBPercorso.TabIndex = 5
        GBPercorso.TabStop = False
        GBPercorso.Text = "Percorso"
        ' 
        ' txtPercorso
        ' 
        txtPercorso.BackColor = Color.White
        txtPercorso.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtPercorso.Location = New Point(6, 21)
        txtPercorso.Name = "txtPercorso"
        txtPercorso.Size = New Size(379, 23)
        txtPercorso.TabIndex = 1
        ' 
        ' btnPercorso
        ' 
        btnPercorso.Location = New Point(393, 21)
        btnPercorso.Name = "btnPercorso"
        btnPercorso.Size = New Size(27, 23)
        btnPercorso.TabIndex = 0
        btnPercorso.Text = "..."
        btnPercorso.UseVisualStyleBackColor = True
        ' 
        ' ucSelezionePercorso
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(GBPercorso)
        Name = "ucSelezionePercorso"
        Size = New Size(431, 52)
        GBPercorso.ResumeLayout(False)
        GBPercorso.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents GBPercorso As GroupBox
    Friend WithEvents txtPercorso As TextBox
    Friend WithEvents btnPercorso As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
End Class
