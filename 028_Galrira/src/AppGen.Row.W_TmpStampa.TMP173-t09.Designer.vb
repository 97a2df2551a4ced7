Partial Public Class AppGen
    Inherits Global.System.Data.DataSet
    
    Partial Public Class W_TmpStampaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP173() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP173Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP173' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP173Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP174() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP174Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP174' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP174Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP175() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP175Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP175' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP175Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP176() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP176Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP176' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP176Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP177() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP177Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP177' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP177Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP178() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP178Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP178' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP178Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP179() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP179Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP179' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP179Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP180() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP180Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP180' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP180Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP181() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP181Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP181' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP181Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP182() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP182Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP182' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP182Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP183() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP183Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP183' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP183Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP184() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP184Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP184' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP184Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP185() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP185Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP185' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP185Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP186() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP186Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP186' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP186Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP187() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP187Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP187' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP187Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP188() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP188Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP188' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP188Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP189() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP189Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP189' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP189Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP190() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP190Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP190' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP190Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP191() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP191Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP191' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP191Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP192() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP192Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP192' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP192Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP193() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP193Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP193' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP193Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP194() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP194Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP194' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP194Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP195() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP195Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP195' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP195Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP196() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP196Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP196' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP196Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP197() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP197Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP197' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP197Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP198() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP198Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP198' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP198Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP199() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP199Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP199' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP199Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP200() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP200Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP200' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP200Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property t01() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.t01Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't01' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.t01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property t02() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.t02Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't02' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.t02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property t03() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.t03Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't03' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.t03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property t04() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.t04Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't04' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.t04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property t05() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.t05Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't05' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.t05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property t06() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.t06Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't06' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.t06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property t07() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.t07Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't07' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.t07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property t08() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.t08Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't08' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.t08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property t09() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.t09Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't09' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.t09Column) = value
            End Set
        End Property
        
    End Class
    
End Class
