Option Strict Off
Option Explicit On

Partial Public Class AppGen
    Inherits Global.System.Data.DataSet
    
    Partial Public Class A_GlobSetupRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property o2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.o2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'o2' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.o2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property o3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.o3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'o3' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.o3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property o4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.o4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'o4' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.o4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property o5() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.o5Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'o5' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.o5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property o6() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.o6Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'o6' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.o6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property o7() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.o7Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'o7' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.o7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property o8() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.o8Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'o8' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.o8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property o9() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.o9Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'o9' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.o9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property o10() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.o10Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'o10' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.o10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.n1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n1' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.n1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.n2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n2' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.n2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.n3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n3' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.n3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.n4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n4' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.n4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.n5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n5' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.n5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.n6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n6' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.n6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n7() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.n7Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n7' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.n7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n8() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.n8Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n8' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.n8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n9() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.n9Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n9' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.n9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.n10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n10' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.n10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.d1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd1' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.d1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.d2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd2' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.d2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.d3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd3' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.d3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.d4Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd4' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.d4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d5() As Date
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.d5Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd5' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.d5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m1() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.m1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm1' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.m1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m2() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.m2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm2' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.m2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m3() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.m3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm3' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.m3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.L1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'L1' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.L1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L2() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.L2Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'L2' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.L2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sn1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.sn1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sn1' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.sn1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sn2() As Single
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.sn2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sn2' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.sn2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sn3() As Single
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.sn3Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sn3' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.sn3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sn4() As Single
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.sn4Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sn4' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.sn4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sn5() As Single
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.sn5Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'sn5' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.sn5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st1() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st1' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st2() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st2' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st3() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st3' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property st4() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_GlobSetup.st4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st4' nella tabella 'A_GlobSetup' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_GlobSetup.st4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
