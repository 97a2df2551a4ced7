Option Strict Off
Option Explicit On

Partial Public Class APWGENDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class vw_Y_ChiamateServerRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_Y_ChiamateServer As vw_Y_ChiamateServerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_Y_ChiamateServer = CType(Me.Table,vw_Y_ChiamateServerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodiceSessione() As Global.System.Guid
            Get
                Return CType(Me(Me.tablevw_Y_ChiamateServer.CodiceSessioneColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.CodiceSessioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDutente() As Integer
            Get
                Return CType(Me(Me.tablevw_Y_ChiamateServer.IDutenteColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.IDutenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DB() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer.DBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DB' nella tabella 'vw_Y_ChiamateServer' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Priorita() As Integer
            Get
                Return CType(Me(Me.tablevw_Y_ChiamateServer.PrioritaColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.PrioritaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ElencoErog() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer.ElencoErogColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ElencoErog' nella tabella 'vw_Y_ChiamateServer' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.ElencoErogColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ElencoPerc() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer.ElencoPercColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ElencoPerc' nella tabella 'vw_Y_ChiamateServer' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.ElencoPercColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Parametri() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer.ParametriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Parametri' nella tabella 'vw_Y_ChiamateServer' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.ParametriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Stato() As Integer
            Get
                Return CType(Me(Me.tablevw_Y_ChiamateServer.StatoColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UserName' nella tabella 'vw_Y_ChiamateServer' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TStato() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer.TStatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TStato' nella tabella 'vw_Y_ChiamateServer' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.TStatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Attivita() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer.AttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivita' nella tabella 'vw_Y_ChiamateServer' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_In() As Date
            Get
                Return CType(Me(Me.tablevw_Y_ChiamateServer.Data_InColumn),Date)
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.Data_InColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Time_In() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer.Time_InColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Time_In' nella tabella 'vw_Y_ChiamateServer' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.Time_InColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Out() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer.Data_OutColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Data_Out' nella tabella 'vw_Y_ChiamateServer' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.Data_OutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Time_Out() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_ChiamateServer.Time_OutColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Time_Out' nella tabella 'vw_Y_ChiamateServer' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_ChiamateServer.Time_OutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDBNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer.DBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDBNull()
            Me(Me.tablevw_Y_ChiamateServer.DBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsElencoErogNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer.ElencoErogColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetElencoErogNull()
            Me(Me.tablevw_Y_ChiamateServer.ElencoErogColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsElencoPercNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer.ElencoPercColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetElencoPercNull()
            Me(Me.tablevw_Y_ChiamateServer.ElencoPercColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsParametriNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer.ParametriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetParametriNull()
            Me(Me.tablevw_Y_ChiamateServer.ParametriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUserNameNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer.UserNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUserNameNull()
            Me(Me.tablevw_Y_ChiamateServer.UserNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTStatoNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer.TStatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTStatoNull()
            Me(Me.tablevw_Y_ChiamateServer.TStatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAttivitaNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer.AttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAttivitaNull()
            Me(Me.tablevw_Y_ChiamateServer.AttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTime_InNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer.Time_InColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTime_InNull()
            Me(Me.tablevw_Y_ChiamateServer.Time_InColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_OutNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer.Data_OutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_OutNull()
            Me(Me.tablevw_Y_ChiamateServer.Data_OutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTime_OutNull() As Boolean
            Return Me.IsNull(Me.tablevw_Y_ChiamateServer.Time_OutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTime_OutNull()
            Me(Me.tablevw_Y_ChiamateServer.Time_OutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Getvw_Y_MonitorAllRows() As vw_Y_MonitorAllRow()
            If (Me.Table.ChildRelations("vw_Y_ChiamateServer_vw_Y_MonitorAll") Is Nothing) Then
                Return New vw_Y_MonitorAllRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("vw_Y_ChiamateServer_vw_Y_MonitorAll")),vw_Y_MonitorAllRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class vw_Y_MonitorAllRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_Y_MonitorAll As vw_Y_MonitorAllDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_Y_MonitorAll = CType(Me.Table,vw_Y_MonitorAllDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodDipendente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.CodDipendenteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodDipendente' nella tabella 'vw_Y_MonitorAll' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.CodDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.CodEroganteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodErogante' nella tabella 'vw_Y_MonitorAll' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescrizioneStato() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.DescrizioneStatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DescrizioneStato' nella tabella 'vw_Y_MonitorAll' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.DescrizioneStatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablevw_Y_MonitorAll.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Stato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.StatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stato' nella tabella 'vw_Y_MonitorAll' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CoNo() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.CoNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CoNo' nella tabella 'vw_Y_MonitorAll' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.CoNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Debr() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.DebrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Debr' nella tabella 'vw_Y_MonitorAll' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.DebrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TStato() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.TStatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TStato' nella tabella 'vw_Y_MonitorAll' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.TStatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DB() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.DBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DB' nella tabella 'vw_Y_MonitorAll' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodiceSessione() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.CodiceSessioneColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceSessione' nella tabella 'vw_Y_MonitorAll' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.CodiceSessioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Out() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.Data_OutColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Data_Out' nella tabella 'vw_Y_MonitorAll' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.Data_OutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Time_Out() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tablevw_Y_MonitorAll.Time_OutColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Time_Out' nella tabella 'vw_Y_MonitorAll' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Y_MonitorAll.Time_OutColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
