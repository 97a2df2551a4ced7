Partial Public Class cntPulsantiera
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per ripulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmd_1 = New System.Windows.Forms.Button
        Me.cmd_2 = New System.Windows.Forms.Button
        Me.cmd_3 = New System.Windows.Forms.Button
        Me.cmd_4 = New System.Windows.Forms.Button
        Me.cmd_8 = New System.Windows.Forms.Button
        Me.cmd_7 = New System.Windows.Forms.Button
        Me.cmd_6 = New System.Windows.Forms.Button
        Me.cmd_5 = New System.Windows.Forms.Button
        Me.cmd_10 = New System.Windows.Forms.Button
        Me.cmd_9 = New System.Windows.Forms.Button
        Me.ZAnaDPBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New ElnoRen.DataSet1
        Me.Z_AnaDPTableAdapter = New ElnoRen.DataSet1TableAdapters.Z_AnaDPTableAdapter
        CType(Me.ZAnaDPBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 30000
        '
        'cmd_1
        '
        Me.cmd_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_1.Location = New System.Drawing.Point(0, 2)
        Me.cmd_1.Name = "cmd_1"
        Me.cmd_1.Size = New System.Drawing.Size(112, 51)
        Me.cmd_1.TabIndex = 0
        Me.cmd_1.UseVisualStyleBackColor = True
        '
        'cmd_2
        '
        Me.cmd_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_2.Location = New System.Drawing.Point(112, 2)
        Me.cmd_2.Name = "cmd_2"
        Me.cmd_2.Size = New System.Drawing.Size(112, 51)
        Me.cmd_2.TabIndex = 1
        Me.cmd_2.UseVisualStyleBackColor = True
        '
        'cmd_3
        '
        Me.cmd_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_3.Location = New System.Drawing.Point(224, 2)
        Me.cmd_3.Name = "cmd_3"
        Me.cmd_3.Size = New System.Drawing.Size(112, 51)
        Me.cmd_3.TabIndex = 2
        Me.cmd_3.UseVisualStyleBackColor = True
        '
        'cmd_4
        '
        Me.cmd_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_4.Location = New System.Drawing.Point(336, 2)
        Me.cmd_4.Name = "cmd_4"
        Me.cmd_4.Size = New System.Drawing.Size(112, 51)
        Me.cmd_4.TabIndex = 3
        Me.cmd_4.UseVisualStyleBackColor = True
        '
        'cmd_8
        '
        Me.cmd_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_8.Location = New System.Drawing.Point(784, 2)
        Me.cmd_8.Name = "cmd_8"
        Me.cmd_8.Size = New System.Drawing.Size(112, 51)
        Me.cmd_8.TabIndex = 7
        Me.cmd_8.UseVisualStyleBackColor = True
        '
        'cmd_7
        '
        Me.cmd_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_7.Location = New System.Drawing.Point(672, 2)
        Me.cmd_7.Name = "cmd_7"
        Me.cmd_7.Size = New System.Drawing.Size(112, 51)
        Me.cmd_7.TabIndex = 6
        Me.cmd_7.UseVisualStyleBackColor = True
        '
        'cmd_6
        '
        Me.cmd_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_6.Location = New System.Drawing.Point(560, 2)
        Me.cmd_6.Name = "cmd_6"
        Me.cmd_6.Size = New System.Drawing.Size(112, 51)
        Me.cmd_6.TabIndex = 5
        Me.cmd_6.UseVisualStyleBackColor = True
        '
        'cmd_5
        '
        Me.cmd_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_5.Location = New System.Drawing.Point(448, 2)
        Me.cmd_5.Name = "cmd_5"
        Me.cmd_5.Size = New System.Drawing.Size(112, 51)
        Me.cmd_5.TabIndex = 4
        Me.cmd_5.UseVisualStyleBackColor = True
        '
        'cmd_10
        '
        Me.cmd_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_10.Location = New System.Drawing.Point(1008, 2)
        Me.cmd_10.Name = "cmd_10"
        Me.cmd_10.Size = New System.Drawing.Size(112, 51)
        Me.cmd_10.TabIndex = 9
        Me.cmd_10.UseVisualStyleBackColor = True
        '
        'cmd_9
        '
        Me.cmd_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_9.Location = New System.Drawing.Point(896, 2)
        Me.cmd_9.Name = "cmd_9"
        Me.cmd_9.Size = New System.Drawing.Size(112, 51)
        Me.cmd_9.TabIndex = 8
        Me.cmd_9.UseVisualStyleBackColor = True
        '
        'ZAnaDPBindingSource
        '
        Me.ZAnaDPBindingSource.DataMember = "Z_AnaDP"
        Me.ZAnaDPBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Z_AnaDPTableAdapter
        '
        Me.Z_AnaDPTableAdapter.ClearBeforeFill = True
        '
        'cntPulsantiera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.cmd_10)
        Me.Controls.Add(Me.cmd_9)
        Me.Controls.Add(Me.cmd_8)
        Me.Controls.Add(Me.cmd_7)
        Me.Controls.Add(Me.cmd_6)
        Me.Controls.Add(Me.cmd_5)
        Me.Controls.Add(Me.cmd_4)
        Me.Controls.Add(Me.cmd_3)
        Me.Controls.Add(Me.cmd_2)
        Me.Controls.Add(Me.cmd_1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "cntPulsantiera"
        Me.Size = New System.Drawing.Size(1125, 65)
        CType(Me.ZAnaDPBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ZAnaDPBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As ElnoRen.DataSet1
    Friend WithEvents Z_AnaDPTableAdapter As ElnoRen.DataSet1TableAdapters.Z_AnaDPTableAdapter
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmd_1 As System.Windows.Forms.Button
    Friend WithEvents cmd_2 As System.Windows.Forms.Button
    Friend WithEvents cmd_3 As System.Windows.Forms.Button
    Friend WithEvents cmd_4 As System.Windows.Forms.Button
    Friend WithEvents cmd_8 As System.Windows.Forms.Button
    Friend WithEvents cmd_7 As System.Windows.Forms.Button
    Friend WithEvents cmd_6 As System.Windows.Forms.Button
    Friend WithEvents cmd_5 As System.Windows.Forms.Button
    Friend WithEvents cmd_10 As System.Windows.Forms.Button
    Friend WithEvents cmd_9 As System.Windows.Forms.Button

End Class
