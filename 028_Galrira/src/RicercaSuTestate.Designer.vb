<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RicercaSuTestate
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbDP1210 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbDP1209 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbDP1208 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbDP1207 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbDP1206 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbDP1205 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbDP1204 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbDP1203 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbDP1202 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbDP1201 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnRicerca = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cmbDP1210)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.cmbDP1209)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.cmbDP1208)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.cmbDP1207)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.cmbDP1206)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbDP1205)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cmbDP1204)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cmbDP1203)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cmbDP1202)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cmbDP1201)
        Me.GroupBox1.Font = New System.Drawing.Font("Consolas", 8.0!, System.Drawing.FontStyle.Italic)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(285, 199)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Totalizzatori"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(132, 173)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 14)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "DP(1210)"
        '
        'cmbDP1210
        '
        Me.cmbDP1210.DisplayMember = "valore"
        Me.cmbDP1210.FormattingEnabled = True
        Me.cmbDP1210.Items.AddRange(New Object() {"", "+", "-"})
        Me.cmbDP1210.Location = New System.Drawing.Point(201, 167)
        Me.cmbDP1210.Name = "cmbDP1210"
        Me.cmbDP1210.Size = New System.Drawing.Size(31, 21)
        Me.cmbDP1210.TabIndex = 20
        Me.cmbDP1210.ValueMember = "valore"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(132, 139)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 14)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "DP(1209)"
        '
        'cmbDP1209
        '
        Me.cmbDP1209.DisplayMember = "valore"
        Me.cmbDP1209.FormattingEnabled = True
        Me.cmbDP1209.Items.AddRange(New Object() {"", "+", "-"})
        Me.cmbDP1209.Location = New System.Drawing.Point(201, 134)
        Me.cmbDP1209.Name = "cmbDP1209"
        Me.cmbDP1209.Size = New System.Drawing.Size(31, 21)
        Me.cmbDP1209.TabIndex = 18
        Me.cmbDP1209.ValueMember = "valore"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(132, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 14)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "DP(1208)"
        '
        'cmbDP1208
        '
        Me.cmbDP1208.DisplayMember = "valore"
        Me.cmbDP1208.FormattingEnabled = True
        Me.cmbDP1208.Items.AddRange(New Object() {"", "+", "-"})
        Me.cmbDP1208.Location = New System.Drawing.Point(201, 98)
        Me.cmbDP1208.Name = "cmbDP1208"
        Me.cmbDP1208.Size = New System.Drawing.Size(31, 21)
        Me.cmbDP1208.TabIndex = 16
        Me.cmbDP1208.ValueMember = "valore"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(132, 66)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 14)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "DP(1207)"
        '
        'cmbDP1207
        '
        Me.cmbDP1207.DisplayMember = "valore"
        Me.cmbDP1207.FormattingEnabled = True
        Me.cmbDP1207.Items.AddRange(New Object() {"", "+", "-"})
        Me.cmbDP1207.Location = New System.Drawing.Point(201, 61)
        Me.cmbDP1207.Name = "cmbDP1207"
        Me.cmbDP1207.Size = New System.Drawing.Size(31, 21)
        Me.cmbDP1207.TabIndex = 14
        Me.cmbDP1207.ValueMember = "valore"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(132, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 14)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "DP(1206)"
        '
        'cmbDP1206
        '
        Me.cmbDP1206.DisplayMember = "valore"
        Me.cmbDP1206.FormattingEnabled = True
        Me.cmbDP1206.Items.AddRange(New Object() {"", "+", "-"})
        Me.cmbDP1206.Location = New System.Drawing.Point(201, 26)
        Me.cmbDP1206.Name = "cmbDP1206"
        Me.cmbDP1206.Size = New System.Drawing.Size(31, 21)
        Me.cmbDP1206.TabIndex = 12
        Me.cmbDP1206.ValueMember = "valore"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 173)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 14)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "DP(1205)"
        '
        'cmbDP1205
        '
        Me.cmbDP1205.DisplayMember = "valore"
        Me.cmbDP1205.FormattingEnabled = True
        Me.cmbDP1205.Items.AddRange(New Object() {"", "+", "-"})
        Me.cmbDP1205.Location = New System.Drawing.Point(77, 166)
        Me.cmbDP1205.Name = "cmbDP1205"
        Me.cmbDP1205.Size = New System.Drawing.Size(31, 21)
        Me.cmbDP1205.TabIndex = 10
        Me.cmbDP1205.ValueMember = "valore"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 14)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "DP(1204)"
        '
        'cmbDP1204
        '
        Me.cmbDP1204.DisplayMember = "valore"
        Me.cmbDP1204.FormattingEnabled = True
        Me.cmbDP1204.Items.AddRange(New Object() {"", "+", "-"})
        Me.cmbDP1204.Location = New System.Drawing.Point(77, 134)
        Me.cmbDP1204.Name = "cmbDP1204"
        Me.cmbDP1204.Size = New System.Drawing.Size(31, 21)
        Me.cmbDP1204.TabIndex = 8
        Me.cmbDP1204.ValueMember = "valore"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(8, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 14)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "DP(1203)"
        '
        'cmbDP1203
        '
        Me.cmbDP1203.DisplayMember = "valore"
        Me.cmbDP1203.FormattingEnabled = True
        Me.cmbDP1203.Items.AddRange(New Object() {"", "+", "-"})
        Me.cmbDP1203.Location = New System.Drawing.Point(77, 98)
        Me.cmbDP1203.Name = "cmbDP1203"
        Me.cmbDP1203.Size = New System.Drawing.Size(31, 21)
        Me.cmbDP1203.TabIndex = 6
        Me.cmbDP1203.ValueMember = "valore"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(8, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 14)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "DP(1202)"
        '
        'cmbDP1202
        '
        Me.cmbDP1202.AutoCompleteCustomSource.AddRange(New String() {"", "+", "-"})
        Me.cmbDP1202.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDP1202.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbDP1202.DisplayMember = "valore"
        Me.cmbDP1202.FormattingEnabled = True
        Me.cmbDP1202.Items.AddRange(New Object() {"", "+", "-"})
        Me.cmbDP1202.Location = New System.Drawing.Point(77, 61)
        Me.cmbDP1202.Name = "cmbDP1202"
        Me.cmbDP1202.Size = New System.Drawing.Size(31, 21)
        Me.cmbDP1202.TabIndex = 4
        Me.cmbDP1202.ValueMember = "valore"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 14)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "DP(1201)"
        '
        'cmbDP1201
        '
        Me.cmbDP1201.AutoCompleteCustomSource.AddRange(New String() {"", "+", "-"})
        Me.cmbDP1201.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDP1201.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbDP1201.DisplayMember = "valore"
        Me.cmbDP1201.FormattingEnabled = True
        Me.cmbDP1201.Items.AddRange(New Object() {"", "+", "-"})
        Me.cmbDP1201.Location = New System.Drawing.Point(77, 26)
        Me.cmbDP1201.Name = "cmbDP1201"
        Me.cmbDP1201.Size = New System.Drawing.Size(31, 21)
        Me.cmbDP1201.TabIndex = 0
        Me.cmbDP1201.ValueMember = "valore"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 18)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Il filtro viene applicato solo impostando"
        '
        'btnRicerca
        '
        Me.btnRicerca.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnRicerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRicerca.Location = New System.Drawing.Point(75, 265)
        Me.btnRicerca.Name = "btnRicerca"
        Me.btnRicerca.Size = New System.Drawing.Size(108, 45)
        Me.btnRicerca.TabIndex = 19
        Me.btnRicerca.Text = "Esegui ricerca"
        Me.btnRicerca.UseVisualStyleBackColor = False
        '
        'btnChiudi
        '
        Me.btnChiudi.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Location = New System.Drawing.Point(189, 265)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(108, 45)
        Me.btnChiudi.TabIndex = 20
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 18)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "il totalizzatore a + o - ."
        '
        'RicercaSuTestate
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(309, 322)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.btnRicerca)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Name = "RicercaSuTestate"
        Me.Text = "RicercaSuTestate"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbDP1210 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbDP1209 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbDP1208 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbDP1207 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbDP1206 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbDP1205 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbDP1204 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbDP1203 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbDP1202 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbDP1201 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRicerca As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
