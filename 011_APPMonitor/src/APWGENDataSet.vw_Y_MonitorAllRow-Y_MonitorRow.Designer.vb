Partial Public Class APWGENDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vw_Y_MonitorAllRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property vw_Y_ChiamateServerRowParent() As vw_Y_ChiamateServerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("vw_Y_ChiamateServer_vw_Y_MonitorAll")),vw_Y_ChiamateServerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("vw_Y_ChiamateServer_vw_Y_MonitorAll"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.CodDipendenteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodDipendenteNull()
            Me(Me.tablevw_Y_MonitorAll.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.CodEroganteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodEroganteNull()
            Me(Me.tablevw_Y_MonitorAll.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescrizioneStatoNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.DescrizioneStatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescrizioneStatoNull()
            Me(Me.tablevw_Y_MonitorAll.DescrizioneStatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStatoNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.StatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStatoNull()
            Me(Me.tablevw_Y_MonitorAll.StatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCoNoNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.CoNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCoNoNull()
            Me(Me.tablevw_Y_MonitorAll.CoNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDebrNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.DebrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDebrNull()
            Me(Me.tablevw_Y_MonitorAll.DebrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTStatoNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.TStatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTStatoNull()
            Me(Me.tablevw_Y_MonitorAll.TStatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDBNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.DBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDBNull()
            Me(Me.tablevw_Y_MonitorAll.DBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodiceSessioneNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.CodiceSessioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodiceSessioneNull()
            Me(Me.tablevw_Y_MonitorAll.CodiceSessioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_OutNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.Data_OutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_OutNull()
            Me(Me.tablevw_Y_MonitorAll.Data_OutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTime_OutNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_MonitorAll.Time_OutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTime_OutNull()
            Me(Me.tablevw_Y_MonitorAll.Time_OutColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class vw_Y_ChiamateServer1Row
        Inherits Global.System.Data.DataRow
        
        Private tablevw_Y_ChiamateServer1 As vw_Y_ChiamateServer1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_Y_ChiamateServer1 = CType(Me.Table,vw_Y_ChiamateServer1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodiceSessione() As Global.System.Guid
            Get
                Return CType(Me(Me.tablevw_Y_ChiamateServer1.CodiceSessioneColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer1.CodiceSessioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Attivita() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer1.AttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivita' nella tabella 'vw_Y_ChiamateServer1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer1.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Stato() As Integer
            Get
                Return CType(Me(Me.tablevw_Y_ChiamateServer1.StatoColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer1.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TStato() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer1.TStatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TStato' nella tabella 'vw_Y_ChiamateServer1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer1.TStatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AvvisaMonitor() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer1.AvvisaMonitorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AvvisaMonitor' nella tabella 'vw_Y_ChiamateServer1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer1.AvvisaMonitorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Parametri() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer1.ParametriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Parametri' nella tabella 'vw_Y_ChiamateServer1' è DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer1.ParametriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAttivitaNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer1.AttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAttivitaNull()
            Me(Me.tablevw_Y_ChiamateServer1.AttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTStatoNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer1.TStatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTStatoNull()
            Me(Me.tablevw_Y_ChiamateServer1.TStatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAvvisaMonitorNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer1.AvvisaMonitorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAvvisaMonitorNull()
            Me(Me.tablevw_Y_ChiamateServer1.AvvisaMonitorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsParametriNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer1.ParametriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetParametriNull()
            Me(Me.tablevw_Y_ChiamateServer1.ParametriColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class Y_ChiamateServerRow
        Inherits Global.System.Data.DataRow
        
        Private tableY_ChiamateServer As Y_ChiamateServerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableY_ChiamateServer = CType(Me.Table,Y_ChiamateServerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodiceSessione() As Global.System.Guid
            Get
                Return CType(Me(Me.tableY_ChiamateServer.CodiceSessioneColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableY_ChiamateServer.CodiceSessioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDutente() As Integer
            Get
                Return CType(Me(Me.tableY_ChiamateServer.IDutenteColumn),Integer)
            End Get
            Set
                Me(Me.tableY_ChiamateServer.IDutenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Archivio() As String
            Get
                Return CType(Me(Me.tableY_ChiamateServer.ArchivioColumn),String)
            End Get
            Set
                Me(Me.tableY_ChiamateServer.ArchivioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Attivita() As Integer
            Get
                Return CType(Me(Me.tableY_ChiamateServer.AttivitaColumn),Integer)
            End Get
            Set
                Me(Me.tableY_ChiamateServer.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Priorita() As Integer
            Get
                Return CType(Me(Me.tableY_ChiamateServer.PrioritaColumn),Integer)
            End Get
            Set
                Me(Me.tableY_ChiamateServer.PrioritaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ElencoErog() As String
            Get
                Try 
                    Return CType(Me(Me.tableY_ChiamateServer.ElencoErogColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ElencoErog' nella tabella 'Y_ChiamateServer' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_ChiamateServer.ElencoErogColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ElencoPerc() As String
            Get
                Try 
                    Return CType(Me(Me.tableY_ChiamateServer.ElencoPercColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ElencoPerc' nella tabella 'Y_ChiamateServer' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_ChiamateServer.ElencoPercColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Parametri() As String
            Get
                Try 
                    Return CType(Me(Me.tableY_ChiamateServer.ParametriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Parametri' nella tabella 'Y_ChiamateServer' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_ChiamateServer.ParametriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataInserimento() As Date
            Get
                Return CType(Me(Me.tableY_ChiamateServer.DataInserimentoColumn),Date)
            End Get
            Set
                Me(Me.tableY_ChiamateServer.DataInserimentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Stato() As Integer
            Get
                Return CType(Me(Me.tableY_ChiamateServer.StatoColumn),Integer)
            End Get
            Set
                Me(Me.tableY_ChiamateServer.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataStato() As Date
            Get
                Try 
                    Return CType(Me(Me.tableY_ChiamateServer.DataStatoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataStato' nella tabella 'Y_ChiamateServer' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_ChiamateServer.DataStatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AvvisaMonitor() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableY_ChiamateServer.AvvisaMonitorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AvvisaMonitor' nella tabella 'Y_ChiamateServer' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_ChiamateServer.AvvisaMonitorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsElencoErogNull() As Boolean
            Return Me.IsNull(Me.tableY_ChiamateServer.ElencoErogColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetElencoErogNull()
            Me(Me.tableY_ChiamateServer.ElencoErogColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsElencoPercNull() As Boolean
            Return Me.IsNull(Me.tableY_ChiamateServer.ElencoPercColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetElencoPercNull()
            Me(Me.tableY_ChiamateServer.ElencoPercColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsParametriNull() As Boolean
            Return Me.IsNull(Me.tableY_ChiamateServer.ParametriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetParametriNull()
            Me(Me.tableY_ChiamateServer.ParametriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDataStatoNull() As Boolean
            Return Me.IsNull(Me.tableY_ChiamateServer.DataStatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDataStatoNull()
            Me(Me.tableY_ChiamateServer.DataStatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAvvisaMonitorNull() As Boolean
            Return Me.IsNull(Me.tableY_ChiamateServer.AvvisaMonitorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAvvisaMonitorNull()
            Me(Me.tableY_ChiamateServer.AvvisaMonitorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Y_MonitorRow
        Inherits Global.System.Data.DataRow
        
        Private tableY_Monitor As Y_MonitorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableY_Monitor = CType(Me.Table,Y_MonitorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableY_Monitor.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableY_Monitor.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodiceSessione() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.CodiceSessioneColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceSessione' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.CodiceSessioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.CodEroganteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodErogante' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.CodEroganteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
