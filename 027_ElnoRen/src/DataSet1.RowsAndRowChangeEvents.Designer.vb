Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_TabDuplicheRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_TabDupliche As Z_TabDuplicheDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabDupliche.IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID' nella tabella 'Z_TabDupliche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabDupliche.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Versione() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabDupliche.VersioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Versione' nella tabella 'Z_TabDupliche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabDupliche.VersioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabDupliche.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'Z_TabDupliche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabDupliche.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabDupliche.TColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'T' nella tabella 'Z_TabDupliche' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabDupliche.TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabDupliche.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableZ_TabDupliche.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersioneNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabDupliche.VersioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersioneNull()
            Me(Me.tableZ_TabDupliche.VersioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabDupliche.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableZ_TabDupliche.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabDupliche.TColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTNull()
            Me(Me.tableZ_TabDupliche.TColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Z_AnaIndirizziRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_AnaIndirizzi As Z_AnaIndirizziDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_AnaIndirizzi = CType(Me.Table,Z_AnaIndirizziDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_AnaIndirizzi.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_AnaIndirizzi.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableZ_AnaIndirizzi.CodDipendenteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_AnaIndirizzi.CodDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataInizio() As Date
            Get
                Return CType(Me(Me.tableZ_AnaIndirizzi.DataInizioColumn),Date)
            End Get
            Set
                Me(Me.tableZ_AnaIndirizzi.DataInizioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataFine() As Date
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaIndirizzi.DataFineColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFine' nella tabella 'Z_AnaIndirizzi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaIndirizzi.DataFineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Indd() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaIndirizzi.InddColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Indd' nella tabella 'Z_AnaIndirizzi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaIndirizzi.InddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cmre() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaIndirizzi.CmreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cmre' nella tabella 'Z_AnaIndirizzi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaIndirizzi.CmreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pvre() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaIndirizzi.PvreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pvre' nella tabella 'Z_AnaIndirizzi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaIndirizzi.PvreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Capd() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaIndirizzi.CapdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Capd' nella tabella 'Z_AnaIndirizzi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaIndirizzi.CapdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Coco() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaIndirizzi.CocoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Coco' nella tabella 'Z_AnaIndirizzi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaIndirizzi.CocoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Blocco() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaIndirizzi.BloccoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Blocco' nella tabella 'Z_AnaIndirizzi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaIndirizzi.BloccoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataFineNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaIndirizzi.DataFineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataFineNull()
            Me(Me.tableZ_AnaIndirizzi.DataFineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInddNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaIndirizzi.InddColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInddNull()
            Me(Me.tableZ_AnaIndirizzi.InddColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCmreNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaIndirizzi.CmreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCmreNull()
            Me(Me.tableZ_AnaIndirizzi.CmreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPvreNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaIndirizzi.PvreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPvreNull()
            Me(Me.tableZ_AnaIndirizzi.PvreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapdNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaIndirizzi.CapdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapdNull()
            Me(Me.tableZ_AnaIndirizzi.CapdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCocoNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaIndirizzi.CocoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCocoNull()
            Me(Me.tableZ_AnaIndirizzi.CocoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBloccoNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaIndirizzi.BloccoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBloccoNull()
            Me(Me.tableZ_AnaIndirizzi.BloccoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ComuniRow
        Inherits Global.System.Data.DataRow
        
        Private tableComuni As ComuniDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableComuni = CType(Me.Table,ComuniDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Codice() As String
            Get
                Try 
                    Return CType(Me(Me.tableComuni.CodiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Codice' nella tabella 'Comuni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComuni.CodiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comune() As String
            Get
                Try 
                    Return CType(Me(Me.tableComuni.ComuneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Comune' nella tabella 'Comuni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComuni.ComuneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Provincia() As String
            Get
                Try 
                    Return CType(Me(Me.tableComuni.ProvinciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Provincia' nella tabella 'Comuni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComuni.ProvinciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableComuni.CAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CAP' nella tabella 'Comuni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComuni.CAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comune1() As String
            Get
                Try 
                    Return CType(Me(Me.tableComuni.Comune1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Comune1' nella tabella 'Comuni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComuni.Comune1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comune2() As String
            Get
                Try 
                    Return CType(Me(Me.tableComuni.Comune2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Comune2' nella tabella 'Comuni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComuni.Comune2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Prov1() As String
            Get
                Try 
                    Return CType(Me(Me.tableComuni.Prov1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Prov1' nella tabella 'Comuni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComuni.Prov1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodiceNull() As Boolean
            Return Me.IsNull(Me.tableComuni.CodiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodiceNull()
            Me(Me.tableComuni.CodiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsComuneNull() As Boolean
            Return Me.IsNull(Me.tableComuni.ComuneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetComuneNull()
            Me(Me.tableComuni.ComuneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProvinciaNull() As Boolean
            Return Me.IsNull(Me.tableComuni.ProvinciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProvinciaNull()
            Me(Me.tableComuni.ProvinciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCAPNull() As Boolean
            Return Me.IsNull(Me.tableComuni.CAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCAPNull()
            Me(Me.tableComuni.CAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsComune1Null() As Boolean
            Return Me.IsNull(Me.tableComuni.Comune1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetComune1Null()
            Me(Me.tableComuni.Comune1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsComune2Null() As Boolean
            Return Me.IsNull(Me.tableComuni.Comune2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetComune2Null()
            Me(Me.tableComuni.Comune2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProv1Null() As Boolean
            Return Me.IsNull(Me.tableComuni.Prov1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProv1Null()
            Me(Me.tableComuni.Prov1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MOD_CURow
        Inherits Global.System.Data.DataRow
        
        Private tableMOD_CU As MOD_CUDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMOD_CU = CType(Me.Table,MOD_CUDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Valore() As String
            Get
                Try 
                    Return CType(Me(Me.tableMOD_CU.ValoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Valore' nella tabella 'MOD_CU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOD_CU.ValoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodFisc() As String
            Get
                Try 
                    Return CType(Me(Me.tableMOD_CU.CodFiscColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodFisc' nella tabella 'MOD_CU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOD_CU.CodFiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C() As String
            Get
                Try 
                    Return CType(Me(Me.tableMOD_CU.CColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'C' nella tabella 'MOD_CU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOD_CU.CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValoreNull() As Boolean
            Return Me.IsNull(Me.tableMOD_CU.ValoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValoreNull()
            Me(Me.tableMOD_CU.ValoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodFiscNull() As Boolean
            Return Me.IsNull(Me.tableMOD_CU.CodFiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodFiscNull()
            Me(Me.tableMOD_CU.CodFiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCNull() As Boolean
            Return Me.IsNull(Me.tableMOD_CU.CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCNull()
            Me(Me.tableMOD_CU.CColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Z_AnaDPRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Z_AnaDPRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Z_AnaDPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Z_AnaDPRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class A_EtichettaCopieRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As A_EtichettaCopieRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As A_EtichettaCopieRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As A_EtichettaCopieRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class G_AnaErogAlfaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As G_AnaErogAlfaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As G_AnaErogAlfaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As G_AnaErogAlfaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class G_AnaErogNumRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As G_AnaErogNumRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As G_AnaErogNumRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As G_AnaErogNumRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class C_AnagraficaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As C_AnagraficaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As C_AnagraficaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As C_AnagraficaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Z_TabDuplicheDettRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Z_TabDuplicheDettRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Z_TabDuplicheDettRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Z_TabDuplicheDettRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
