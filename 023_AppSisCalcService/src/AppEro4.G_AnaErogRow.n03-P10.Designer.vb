Option Strict Off
Option Explicit On

Partial Public Class AppEro4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class G_AnaErogRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n03() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n03Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n03' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n04() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n04Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n04' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n05() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n05Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n05' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n06() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n06Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n06' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n07() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n07Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n07' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n08() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n08Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n08' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n09() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n09Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n09' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n10() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n10' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n11() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n11Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n11' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n12() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n12Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n12' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n13() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n13Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n13' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n14() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n14Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n14' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n15() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n15Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n15' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n16() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n16Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n16' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n17() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n17Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n17' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n18() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n18Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n18' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n19() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n19Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n19' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property n20() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.n20Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n20' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.n20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property O10() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.O10Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O10' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.O10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Boll1() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.Boll1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Boll1' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.Boll1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P01() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.P01Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'P01' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.P01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P02() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.P02Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'P02' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.P02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P03() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.P03Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'P03' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.P03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P04() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.P04Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'P04' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.P04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P05() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.P05Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'P05' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.P05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P06() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.P06Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'P06' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.P06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P07() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.P07Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'P07' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.P07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P08() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.P08Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'P08' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.P08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P09() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.P09Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'P09' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.P09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property P10() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.P10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'P10' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.P10Column) = value
            End Set
        End Property
        
    End Class
    
End Class
