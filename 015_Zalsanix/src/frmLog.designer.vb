<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLog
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLog))
        Me.FiltroData = New C1.Win.C1Input.C1DateEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FiltroCantante = New System.Windows.Forms.ComboBox()
        Me.VWlog1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Zalsanix.DataSet1()
        Me.VW_log1TableAdapter = New Zalsanix.DataSet1TableAdapters.VW_log1TableAdapter()
        Me.VWlogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VW_logTableAdapter = New Zalsanix.DataSet1TableAdapters.VW_logTableAdapter()
        Me.FiltroUtente = New System.Windows.Forms.ComboBox()
        Me.VWlog2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VW_log2TableAdapter = New Zalsanix.DataSet1TableAdapters.VW_log2TableAdapter()
        Me.FiltroDesc = New System.Windows.Forms.ComboBox()
        Me.EEventiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet11 = New Zalsanix.DataSet1()
        Me.VWlogBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.VWlog3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VW_log3TableAdapter = New Zalsanix.DataSet1TableAdapters.VW_log3TableAdapter()
        Me.btnPulisciFIltro = New System.Windows.Forms.Button()
        Me.GridLog = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.E_EventiTableAdapter = New Zalsanix.DataSet1TableAdapters.E_EventiTableAdapter()
        CType(Me.FiltroData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VWlog1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VWlogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VWlog2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EEventiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VWlogBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VWlog3BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FiltroData
        '
        Me.FiltroData.AllowSpinLoop = False
        CType(Me.FiltroData, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FiltroData.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FiltroData.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        Me.FiltroData.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        CType(Me.FiltroData, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        CType(Me.FiltroData, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.FiltroData, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        CType(Me.FiltroData, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.FiltroData, C1.Win.C1Input.C1TextBox).EmptyAsNull = True
        Me.FiltroData.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.FiltroData.Location = New System.Drawing.Point(115, 34)
        Me.FiltroData.Name = "FiltroData"
        Me.FiltroData.Size = New System.Drawing.Size(154, 20)
        Me.FiltroData.TabIndex = 1
        CType(Me.FiltroData, C1.Win.C1Input.C1TextBox).Tag = Nothing
        Me.FiltroData.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.FiltroData.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        Me.FiltroData.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Black
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(713, 14)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Nella tabella seguente è presente la lista delle attività svolte da ogni utente, " & _
            "è possibile filtrarne il contenuto impostando i filtri"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 14)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "Data"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(308, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 14)
        Me.Label3.TabIndex = 62
        Me.Label3.Text = "Artista"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 14)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "Nome utente"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(308, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 14)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "Descrizione"
        '
        'FiltroCantante
        '
        Me.FiltroCantante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.FiltroCantante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.FiltroCantante.DataSource = Me.VWlog1BindingSource
        Me.FiltroCantante.DisplayMember = "Cognome Nome"
        Me.FiltroCantante.FormattingEnabled = True
        Me.FiltroCantante.Location = New System.Drawing.Point(397, 59)
        Me.FiltroCantante.Name = "FiltroCantante"
        Me.FiltroCantante.Size = New System.Drawing.Size(319, 22)
        Me.FiltroCantante.TabIndex = 4
        Me.FiltroCantante.ValueMember = "Cf"
        '
        'VWlog1BindingSource
        '
        Me.VWlog1BindingSource.DataMember = "VW_log1"
        Me.VWlog1BindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VW_log1TableAdapter
        '
        Me.VW_log1TableAdapter.ClearBeforeFill = True
        '
        'VWlogBindingSource
        '
        Me.VWlogBindingSource.DataMember = "VW_log"
        Me.VWlogBindingSource.DataSource = Me.DataSet1
        '
        'VW_logTableAdapter
        '
        Me.VW_logTableAdapter.ClearBeforeFill = True
        '
        'FiltroUtente
        '
        Me.FiltroUtente.DataSource = Me.VWlog2BindingSource
        Me.FiltroUtente.DisplayMember = "Nome utente"
        Me.FiltroUtente.FormattingEnabled = True
        Me.FiltroUtente.Location = New System.Drawing.Point(115, 59)
        Me.FiltroUtente.Name = "FiltroUtente"
        Me.FiltroUtente.Size = New System.Drawing.Size(154, 22)
        Me.FiltroUtente.TabIndex = 2
        Me.FiltroUtente.ValueMember = "Nome utente"
        '
        'VWlog2BindingSource
        '
        Me.VWlog2BindingSource.DataMember = "VW_log2"
        Me.VWlog2BindingSource.DataSource = Me.DataSet1
        '
        'VW_log2TableAdapter
        '
        Me.VW_log2TableAdapter.ClearBeforeFill = True
        '
        'FiltroDesc
        '
        Me.FiltroDesc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.FiltroDesc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.FiltroDesc.DataSource = Me.EEventiBindingSource
        Me.FiltroDesc.DisplayMember = "Evento"
        Me.FiltroDesc.FormattingEnabled = True
        Me.FiltroDesc.Location = New System.Drawing.Point(397, 33)
        Me.FiltroDesc.Name = "FiltroDesc"
        Me.FiltroDesc.Size = New System.Drawing.Size(319, 22)
        Me.FiltroDesc.TabIndex = 3
        Me.FiltroDesc.ValueMember = "IDevento"
        '
        'EEventiBindingSource
        '
        Me.EEventiBindingSource.DataMember = "E_Eventi"
        Me.EEventiBindingSource.DataSource = Me.DataSet11
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        Me.DataSet11.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VWlogBindingSource1
        '
        Me.VWlogBindingSource1.DataMember = "VW_log"
        Me.VWlogBindingSource1.DataSource = Me.DataSet1
        '
        'VWlog3BindingSource
        '
        Me.VWlog3BindingSource.DataMember = "VW_log3"
        Me.VWlog3BindingSource.DataSource = Me.DataSet1
        '
        'VW_log3TableAdapter
        '
        Me.VW_log3TableAdapter.ClearBeforeFill = True
        '
        'btnPulisciFIltro
        '
        Me.btnPulisciFIltro.Location = New System.Drawing.Point(743, 33)
        Me.btnPulisciFIltro.Name = "btnPulisciFIltro"
        Me.btnPulisciFIltro.Size = New System.Drawing.Size(76, 48)
        Me.btnPulisciFIltro.TabIndex = 5
        Me.btnPulisciFIltro.Text = "Pulisci Filtri"
        Me.btnPulisciFIltro.UseVisualStyleBackColor = True
        '
        'GridLog
        '
        Me.GridLog.AllowEditing = False
        Me.GridLog.AllowFiltering = True
        Me.GridLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridLog.AutoResize = True
        Me.GridLog.ColumnInfo = resources.GetString("GridLog.ColumnInfo")
        Me.GridLog.DataSource = Me.VWlogBindingSource1
        Me.GridLog.Location = New System.Drawing.Point(12, 87)
        Me.GridLog.Name = "GridLog"
        Me.GridLog.Rows.Count = 1
        Me.GridLog.Rows.DefaultSize = 21
        Me.GridLog.Size = New System.Drawing.Size(853, 467)
        Me.GridLog.TabIndex = 0
        Me.GridLog.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        '
        'E_EventiTableAdapter
        '
        Me.E_EventiTableAdapter.ClearBeforeFill = True
        '
        'frmLog
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(877, 566)
        Me.Controls.Add(Me.GridLog)
        Me.Controls.Add(Me.btnPulisciFIltro)
        Me.Controls.Add(Me.FiltroDesc)
        Me.Controls.Add(Me.FiltroUtente)
        Me.Controls.Add(Me.FiltroCantante)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FiltroData)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLog"
        Me.Text = "REGISTRO EVENTI"
        CType(Me.FiltroData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VWlog1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VWlogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VWlog2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EEventiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VWlogBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VWlog3BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FiltroData As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FiltroCantante As System.Windows.Forms.ComboBox
    Friend WithEvents VWlog1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VW_log1TableAdapter As Zalsanix.DataSet1TableAdapters.VW_log1TableAdapter
    Friend WithEvents DataSet1 As Zalsanix.DataSet1

    Friend WithEvents VWlogBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VW_logTableAdapter As Zalsanix.DataSet1TableAdapters.VW_logTableAdapter
    Friend WithEvents FiltroUtente As System.Windows.Forms.ComboBox
    Friend WithEvents VWlog2BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VW_log2TableAdapter As Zalsanix.DataSet1TableAdapters.VW_log2TableAdapter
    Friend WithEvents FiltroDesc As System.Windows.Forms.ComboBox
    Friend WithEvents VWlog3BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VW_log3TableAdapter As Zalsanix.DataSet1TableAdapters.VW_log3TableAdapter
    Friend WithEvents btnPulisciFIltro As System.Windows.Forms.Button
    Friend WithEvents GridLog As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents VWlogBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet11 As Zalsanix.DataSet1
    Friend WithEvents EEventiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents E_EventiTableAdapter As Zalsanix.DataSet1TableAdapters.E_EventiTableAdapter
End Class
