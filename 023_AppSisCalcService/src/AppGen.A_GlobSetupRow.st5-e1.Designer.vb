Option Strict Off
Option Explicit On

Partial Public Class AppGen
    Inherits Global.System.Data.DataSet
    
    Partial Public Class A_GlobSetupRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st5() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st5' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st6() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st6' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st7() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st7' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st8() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st8' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st9() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st9' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st10() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st10' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st11() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st11' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st12() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st12' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st13() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st13' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st14() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st14' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st15() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st15' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st16() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st16' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st17() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st17' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st18() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st18Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st18' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st19() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st19Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st19' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st20() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st20' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st21() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st21' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st22() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st22' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st23() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st23' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st24() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st24' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st25() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st25' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st26() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st26' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st27() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st27' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st28() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st28' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st29() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st29' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM01() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM01Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM01' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM02() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM02Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM02' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM03() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM03Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM03' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM04() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM04Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM04' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM05() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM05Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM05' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM06() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM06Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM06' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM07() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM07Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM07' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM08() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM08Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM08' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM09() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM09Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM09' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM10() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM10' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM11() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM11' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EM12() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.EM12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EM12' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.EM12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property e1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.e1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'e1' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.e1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
