Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_CampiDPRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_CampiDP As Z_CampiDPDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_CampiDP = CType(Me.Table,Z_CampiDPDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_CampiDP.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_CampiDP.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDDP() As Integer
            Get
                Return CType(Me(Me.tableZ_CampiDP.IDDPColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_CampiDP.IDDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Deco() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_CampiDP.DecoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Deco' nella tabella 'Z_CampiDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_CampiDP.DecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_CampiDP.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Tipo' nella tabella 'Z_CampiDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_CampiDP.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecoNull() As Boolean
            Return Me.IsNull(Me.tableZ_CampiDP.DecoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecoNull()
            Me(Me.tableZ_CampiDP.DecoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tableZ_CampiDP.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipoNull()
            Me(Me.tableZ_CampiDP.TipoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Z_VarDPRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_VarDP As Z_VarDPDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_VarDP = CType(Me.Table,Z_VarDPDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_VarDP.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_VarDP.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableZ_VarDP.CodDipendenteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_VarDP.CodDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodVM() As Integer
            Get
                Return CType(Me(Me.tableZ_VarDP.CodVMColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_VarDP.CodVMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoreVM() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_VarDP.ValoreVMColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ValoreVM' nella tabella 'Z_VarDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_VarDP.ValoreVMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoreVMNull() As Boolean
            Return Me.IsNull(Me.tableZ_VarDP.ValoreVMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoreVMNull()
            Me(Me.tableZ_VarDP.ValoreVMColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Z_NumDP_ElaRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_NumDP_Ela As Z_NumDP_ElaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_NumDP_Ela = CType(Me.Table,Z_NumDP_ElaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_NumDP_Ela.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_NumDP_Ela.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableZ_NumDP_Ela.CodDipendenteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_NumDP_Ela.CodDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDP() As Integer
            Get
                Return CType(Me(Me.tableZ_NumDP_Ela.CodDPColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_NumDP_Ela.CodDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoreDP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_NumDP_Ela.ValoreDPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ValoreDP' nella tabella 'Z_NumDP_Ela' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_NumDP_Ela.ValoreDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoreDPNull() As Boolean
            Return Me.IsNull(Me.tableZ_NumDP_Ela.ValoreDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoreDPNull()
            Me(Me.tableZ_NumDP_Ela.ValoreDPColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Z_TestiDP_ElaRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_TestiDP_Ela As Z_TestiDP_ElaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_TestiDP_Ela = CType(Me.Table,Z_TestiDP_ElaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_TestiDP_Ela.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_TestiDP_Ela.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableZ_TestiDP_Ela.CodDipendenteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_TestiDP_Ela.CodDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDP() As Integer
            Get
                Return CType(Me(Me.tableZ_TestiDP_Ela.CodDPColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_TestiDP_Ela.CodDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoreDP() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TestiDP_Ela.ValoreDPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ValoreDP' nella tabella 'Z_TestiDP_Ela' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TestiDP_Ela.ValoreDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoreDPNull() As Boolean
            Return Me.IsNull(Me.tableZ_TestiDP_Ela.ValoreDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoreDPNull()
            Me(Me.tableZ_TestiDP_Ela.ValoreDPColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Z_NumDP_PerRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_NumDP_Per As Z_NumDP_PerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_NumDP_Per = CType(Me.Table,Z_NumDP_PerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_NumDP_Per.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_NumDP_Per.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableZ_NumDP_Per.CodDipendenteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_NumDP_Per.CodDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDP() As Integer
            Get
                Return CType(Me(Me.tableZ_NumDP_Per.CodDPColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_NumDP_Per.CodDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoreDP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_NumDP_Per.ValoreDPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ValoreDP' nella tabella 'Z_NumDP_Per' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_NumDP_Per.ValoreDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoreDPNull() As Boolean
            Return Me.IsNull(Me.tableZ_NumDP_Per.ValoreDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoreDPNull()
            Me(Me.tableZ_NumDP_Per.ValoreDPColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Z_TestiDP_PerRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_TestiDP_Per As Z_TestiDP_PerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_TestiDP_Per = CType(Me.Table,Z_TestiDP_PerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_TestiDP_Per.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_TestiDP_Per.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableZ_TestiDP_Per.CodDipendenteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_TestiDP_Per.CodDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDP() As Integer
            Get
                Return CType(Me(Me.tableZ_TestiDP_Per.CodDPColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_TestiDP_Per.CodDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoreDP() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TestiDP_Per.ValoreDPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ValoreDP' nella tabella 'Z_TestiDP_Per' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TestiDP_Per.ValoreDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoreDPNull() As Boolean
            Return Me.IsNull(Me.tableZ_TestiDP_Per.ValoreDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoreDPNull()
            Me(Me.tableZ_TestiDP_Per.ValoreDPColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Z_SCaRiRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_SCaRi As Z_SCaRiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_SCaRi = CType(Me.Table,Z_SCaRiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_SCaRi.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_SCaRi.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CoVo() As Short
            Get
                Return CType(Me(Me.tableZ_SCaRi.CoVoColumn),Short)
            End Get
            Set
                Me(Me.tableZ_SCaRi.CoVoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NuRi() As Short
            Get
                Return CType(Me(Me.tableZ_SCaRi.NuRiColumn),Short)
            End Get
            Set
                Me(Me.tableZ_SCaRi.NuRiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DePa() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaRi.DePaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DePa' nella tabella 'Z_SCaRi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaRi.DePaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dein() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaRi.DeinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Dein' nella tabella 'Z_SCaRi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaRi.DeinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OpP1() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaRi.OpP1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OpP1' nella tabella 'Z_SCaRi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaRi.OpP1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OpI1() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaRi.OpI1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OpI1' nella tabella 'Z_SCaRi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaRi.OpI1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OpP2() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaRi.OpP2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OpP2' nella tabella 'Z_SCaRi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaRi.OpP2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OpI2() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaRi.OpI2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OpI2' nella tabella 'Z_SCaRi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaRi.OpI2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Istr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaRi.IstrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Istr' nella tabella 'Z_SCaRi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaRi.IstrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Oper() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaRi.OperColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Oper' nella tabella 'Z_SCaRi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaRi.OperColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDePaNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaRi.DePaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDePaNull()
            Me(Me.tableZ_SCaRi.DePaColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
