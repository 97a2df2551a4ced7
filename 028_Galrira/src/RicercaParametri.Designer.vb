<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RicercaParametri
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtParametro = New System.Windows.Forms.TextBox()
        Me.btnCerca = New System.Windows.Forms.Button()
        Me.btnTotalizzatori = New System.Windows.Forms.Button()
        Me.dgvVoci = New System.Windows.Forms.DataGridView()
        CType(Me.dgvVoci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Parametro (es. DP(12))"
        '
        'txtParametro
        '
        Me.txtParametro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtParametro.Location = New System.Drawing.Point(150, 12)
        Me.txtParametro.Name = "txtParametro"
        Me.txtParametro.Size = New System.Drawing.Size(120, 20)
        '
        'btnCerca
        '
        Me.btnCerca.Location = New System.Drawing.Point(280, 10)
        Me.btnCerca.Name = "btnCerca"
        Me.btnCerca.Size = New System.Drawing.Size(110, 24)
        Me.btnCerca.Text = "Cerca nelle voci"
        '
        'btnTotalizzatori
        '
        Me.btnTotalizzatori.Location = New System.Drawing.Point(400, 10)
        Me.btnTotalizzatori.Name = "btnTotalizzatori"
        Me.btnTotalizzatori.Size = New System.Drawing.Size(150, 24)
        Me.btnTotalizzatori.Text = "Ricerca su testate..."
        '
        'dgvVoci
        '
        Me.dgvVoci.AllowUserToAddRows = False
        Me.dgvVoci.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvVoci.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvVoci.Location = New System.Drawing.Point(12, 44)
        Me.dgvVoci.Name = "dgvVoci"
        Me.dgvVoci.ReadOnly = True
        Me.dgvVoci.Size = New System.Drawing.Size(760, 400)
        '
        'RicercaParametri
        '
        Me.ClientSize = New System.Drawing.Size(784, 456)
        Me.Controls.Add(Me.dgvVoci)
        Me.Controls.Add(Me.btnTotalizzatori)
        Me.Controls.Add(Me.btnCerca)
        Me.Controls.Add(Me.txtParametro)
        Me.Controls.Add(Me.Label1)
        Me.Name = "RicercaParametri"
        Me.Text = "Ricerca Parametri"
        CType(Me.dgvVoci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtParametro As System.Windows.Forms.TextBox
    Friend WithEvents btnCerca As System.Windows.Forms.Button
    Friend WithEvents btnTotalizzatori As System.Windows.Forms.Button
    Friend WithEvents dgvVoci As System.Windows.Forms.DataGridView
End Class
