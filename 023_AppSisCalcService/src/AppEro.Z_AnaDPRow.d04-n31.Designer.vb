Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_AnaDPRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d04() As Date
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.d04Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd04' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.d04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d05() As Date
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.d05Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd05' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.d05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d06() As Date
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.d06Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd06' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.d06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d07() As Date
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.d07Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd07' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.d07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d08() As Date
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.d08Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd08' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.d08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d09() As Date
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.d09Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd09' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.d09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d10() As Date
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.d10Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd10' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.d10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n01() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n01Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n01' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n02() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n02Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n02' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n03() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n03Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n03' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n04() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n04Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n04' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n05() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n05Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n05' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n06() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n06Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n06' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n07() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n07Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n07' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n08() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n08Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n08' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n09() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n09Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n09' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n10' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n11' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n12' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n13() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n13Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n13' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n14() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n14Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n14' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n15() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n15Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n15' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n16() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n16Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n16' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n17() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n17Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n17' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n18() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n18Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n18' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n19() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n19Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n19' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n20() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n20Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n20' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n21() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n21Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n21' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n22() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n22Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n22' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n23() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n23Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n23' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n24() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n24Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n24' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n25() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n25Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n25' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n26() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n26Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n26' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n27() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n27Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n27' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n28() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n28Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n28' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n29() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n29Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n29' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n30() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n30Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n30' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n31() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n31Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n31' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n31Column) = value
            End Set
        End Property
        
    End Class
    
End Class
