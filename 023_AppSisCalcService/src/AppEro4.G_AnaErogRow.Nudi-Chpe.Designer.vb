Partial Public Class AppEro4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class G_AnaErogRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nudi() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.NudiColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nudi' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.NudiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP1' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP2' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP3' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP4() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP4Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP4' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP5() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP5Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP5' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP6() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP6Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP6' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP7() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP7Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP7' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP8() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP8Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP8' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP9() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP9Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP9' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP10() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP10Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP10' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP11() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP11Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP11' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP12() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP12Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP12' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP13() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP13Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP13' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP14() As Short
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP14Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP14' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP15() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP15' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP16() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP16' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CDP17() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CDP17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CDP17' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CDP17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Fiel() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.FielColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Fiel' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.FielColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cfsi() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CfsiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cfsi' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CfsiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vasl() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.VaslColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vasl' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.VaslColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Atti() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.AttiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Atti' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.AttiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Stat() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.StatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stat' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.StatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cong() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CongColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cong' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CongColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Situ() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.SituColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Situ' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.SituColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Crut() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CrutColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Crut' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CrutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Imcr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.ImcrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Imcr' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.ImcrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Expr() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.ExprColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Expr' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.ExprColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M7701() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.M7701Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'M7701' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.M7701Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M7702() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.M7702Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'M7702' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.M7702Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cfit() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CfitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cfit' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Niac() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.NiacColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Niac' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.NiacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nupr() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.NuprColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nupr' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.NuprColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Dapr() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.DaprColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Dapr' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.DaprColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Atqc() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.AtqcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Atqc' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.AtqcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cfir() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CfirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cfir' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CfirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Chac() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.ChacColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Chac' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.ChacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Chpe() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.ChpeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Chpe' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.ChpeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
