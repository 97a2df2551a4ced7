Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_TabRisultatiRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_TabRisultati As Z_TabRisultatiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsST0Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.ST0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetST0Null()
            Me(Me.tableZ_TabRisultati.ST0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsST1Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.ST1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetST1Null()
            Me(Me.tableZ_TabRisultati.ST1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsST2Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.ST2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetST2Null()
            Me(Me.tableZ_TabRisultati.ST2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsST3Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.ST3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetST3Null()
            Me(Me.tableZ_TabRisultati.ST3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsST4Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.ST4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetST4Null()
            Me(Me.tableZ_TabRisultati.ST4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSTCeNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.STCeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSTCeNull()
            Me(Me.tableZ_TabRisultati.STCeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSTBoNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.STBoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSTBoNull()
            Me(Me.tableZ_TabRisultati.STBoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsST5Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.ST5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetST5Null()
            Me(Me.tableZ_TabRisultati.ST5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class Z_TabCatDesRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_TabCatDes As Z_TabCatDesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_TabCatDes = CType(Me.Table,Z_TabCatDesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_TabCatDes.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_TabCatDes.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDDeco() As Integer
            Get
                Return CType(Me(Me.tableZ_TabCatDes.IDDecoColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_TabCatDes.IDDecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Deco() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDes.DecoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Deco' nella tabella 'Z_TabCatDes' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDes.DecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecoNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabCatDes.DecoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecoNull()
            Me(Me.tableZ_TabCatDes.DecoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Z_TabCatDatiRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_TabCatDati As Z_TabCatDatiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_TabCatDati = CType(Me.Table,Z_TabCatDatiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_TabCatDati.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_TabCatDati.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Qudi() As String
            Get
                Return CType(Me(Me.tableZ_TabCatDati.QudiColumn),String)
            End Get
            Set
                Me(Me.tableZ_TabCatDati.QudiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Lidi() As String
            Get
                Return CType(Me(Me.tableZ_TabCatDati.LidiColumn),String)
            End Get
            Set
                Me(Me.tableZ_TabCatDati.LidiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Deta() As Short
            Get
                Return CType(Me(Me.tableZ_TabCatDati.DetaColumn),Short)
            End Get
            Set
                Me(Me.tableZ_TabCatDati.DetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Aeta() As Short
            Get
                Return CType(Me(Me.tableZ_TabCatDati.AetaColumn),Short)
            End Get
            Set
                Me(Me.tableZ_TabCatDati.AetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Danz() As Short
            Get
                Return CType(Me(Me.tableZ_TabCatDati.DanzColumn),Short)
            End Get
            Set
                Me(Me.tableZ_TabCatDati.DanzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Aanz() As Short
            Get
                Return CType(Me(Me.tableZ_TabCatDati.AanzColumn),Short)
            End Get
            Set
                Me(Me.tableZ_TabCatDati.AanzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM01() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM01Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM01' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM02() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM02Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM02' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM03() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM03Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM03' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM04() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM04Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM04' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM05() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM05Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM05' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM06() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM06Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM06' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM07() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM07Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM07' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM08() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM08Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM08' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM09() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM09Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM09' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM10' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM11' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM12' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM13() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM13Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM13' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM14() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM14Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM14' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM15() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM15Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM15' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM16() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM16Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM16' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM17() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM17Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM17' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM18() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM18Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM18' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM19() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM19Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM19' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM20() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM20Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM20' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM21() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM21Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM21' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM22() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM22Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM22' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IM23() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCatDati.IM23Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IM23' nella tabella 'Z_TabCatDati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCatDati.IM23Column) = value
            End Set
        End Property
        
    End Class
    
End Class
