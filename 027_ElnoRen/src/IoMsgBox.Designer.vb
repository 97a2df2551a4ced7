<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IoMsgBox
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txMex = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PB = New System.Windows.Forms.PictureBox()
        Me.chkTutti = New System.Windows.Forms.CheckBox()
        Me.ZAnaDPBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New ElnoRen.DataSet1()
        Me.Z_AnaDPTableAdapter = New ElnoRen.DataSet1TableAdapters.Z_AnaDPTableAdapter()
        Me.Pulsantiera = New ElnoRen.cntPulsantiera()
        Me.Panel1.SuspendLayout()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZAnaDPBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txMex
        '
        Me.txMex.BackColor = System.Drawing.Color.White
        Me.txMex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txMex.Cursor = System.Windows.Forms.Cursors.Default
        Me.txMex.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMex.Location = New System.Drawing.Point(109, 39)
        Me.txMex.Multiline = True
        Me.txMex.Name = "txMex"
        Me.txMex.ReadOnly = True
        Me.txMex.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txMex.Size = New System.Drawing.Size(475, 213)
        Me.txMex.TabIndex = 2
        Me.txMex.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblTitolo)
        Me.Panel1.Location = New System.Drawing.Point(0, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(599, 30)
        Me.Panel1.TabIndex = 1
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitolo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.Location = New System.Drawing.Point(3, 4)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(593, 22)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Label1"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 30000
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(9, 39)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(93, 91)
        Me.PB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB.TabIndex = 2
        Me.PB.TabStop = False
        '
        'chkTutti
        '
        Me.chkTutti.AutoSize = True
        Me.chkTutti.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTutti.Location = New System.Drawing.Point(109, 258)
        Me.chkTutti.Name = "chkTutti"
        Me.chkTutti.Size = New System.Drawing.Size(141, 26)
        Me.chkTutti.TabIndex = 4
        Me.chkTutti.Text = "Applica a tutti"
        Me.chkTutti.UseVisualStyleBackColor = True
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
        'Pulsantiera
        '
        Me.Pulsantiera.BackColor = System.Drawing.SystemColors.Control
        Me.Pulsantiera.BackgroundColor = -2147483633
        Me.Pulsantiera.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pulsantiera.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pulsantiera.ForegroundColor = -2147483630
        Me.Pulsantiera.Location = New System.Drawing.Point(9, 287)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.Size = New System.Drawing.Size(575, 61)
        Me.Pulsantiera.TabIndex = 0
        '
        'IoMsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.chkTutti)
        Me.Controls.Add(Me.Pulsantiera)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txMex)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "IoMsgBox"
        Me.Size = New System.Drawing.Size(599, 350)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZAnaDPBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ZAnaDPBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As ElnoRen.DataSet1
    Friend WithEvents Z_AnaDPTableAdapter As ElnoRen.DataSet1TableAdapters.Z_AnaDPTableAdapter
    Friend WithEvents txMex As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Pulsantiera As cntPulsantiera
    Friend WithEvents chkTutti As System.Windows.Forms.CheckBox
End Class
