Partial Public Class AppEro2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_TabINAILRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND01() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND01Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND01' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND02() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND02Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND02' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND03() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND03Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND03' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND04() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND04Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND04' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND05() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND05Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND05' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND06() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND06Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND06' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND07() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND07Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND07' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND08() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND08Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND08' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND09() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND09Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND09' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND10' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND11' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND12' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND13() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND13Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND13' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND14() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND14Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND14' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND15() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND15Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND15' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND16() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND16Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND16' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND17() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND17Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND17' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND18() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND18Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND18' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND19() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND19Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND19' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND20() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND20Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND20' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND21() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND21Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND21' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND22() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND22Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND22' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND23() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND23Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND23' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND24() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND24Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND24' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND25() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND25Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND25' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND26() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND26Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND26' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND27() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND27Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND27' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND28() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND28Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND28' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND29() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND29Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND29' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND30() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND30Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND30' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND31() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND31Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND31' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND32() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND32Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND32' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND33() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND33Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND33' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND34() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND34Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND34' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND35() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND35Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND35' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND36() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND36Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND36' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND37() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND37Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND37' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND37Column) = value
            End Set
        End Property
        
    End Class
    
End Class
