Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class G_AnaErogRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s21() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's21' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s22() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's22' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s23() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's23' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s24() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's24' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s25() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's25' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s26() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's26' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s27() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's27' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s28() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's28' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s29() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's29' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s30() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's30' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s31() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's31' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s32() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's32' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s33() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's33' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s34() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's34' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s35() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's35' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s36() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's36' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s37() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's37' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s38() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's38' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s39() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's39' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s40() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's40' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s41() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's41' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s42() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's42' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s43() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's43' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s44() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's44' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s45() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's45' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s46() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s46Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's46' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s47() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's47' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s48() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's48' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s49() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's49' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s50() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s50Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's50' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s51() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s51Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's51' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s52() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s52Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's52' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s52Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s53() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s53Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's53' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s53Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s54() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s54Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's54' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s54Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s55() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s55Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's55' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s55Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s56() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s56Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's56' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s56Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s57() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s57Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's57' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s57Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s58() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.s58Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's58' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.s58Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property d01() As Date
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.d01Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd01' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.d01Column) = value
            End Set
        End Property
        
    End Class
    
End Class
