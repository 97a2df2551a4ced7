Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class G_AnaErogRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d02() As Date
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.d02Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd02' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.d02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d03() As Date
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.d03Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd03' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.d03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d04() As Date
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.d04Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd04' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.d04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d05() As Date
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.d05Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd05' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.d05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d06() As Date
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.d06Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd06' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.d06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d07() As Date
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.d07Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd07' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.d07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d08() As Date
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.d08Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd08' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.d08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d09() As Date
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.d09Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd09' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.d09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d10() As Date
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.d10Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd10' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.d10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n01() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n01Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n01' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n02() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n02Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n02' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n03() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n03Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n03' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n04() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n04Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n04' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n05() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n05Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n05' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n06() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n06Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n06' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n07() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n07Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n07' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n08() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n08Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n08' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n09() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n09Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n09' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n10' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n11' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n12' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n13() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n13Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n13' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n14() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n14Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n14' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n15() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n15Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n15' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n16() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n16Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n16' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n17() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n17Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n17' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n18() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n18Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n18' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n19() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n19Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n19' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n20() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n20Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n20' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.O1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O1' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.O1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.O2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O2' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.O2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.O3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O3' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.O3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.O4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O4' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.O4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O5() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.O5Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O5' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.O5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O6() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.O6Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O6' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.O6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O7() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.O7Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O7' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.O7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O8() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.O8Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O8' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.O8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O9() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.O9Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O9' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.O9Column) = value
            End Set
        End Property
        
    End Class
    
End Class
