Option Strict Off
Option Explicit On

Partial Public Class AppGen2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class W_TmpStampaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP154() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP154Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP154' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP154Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP155() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP155Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP155' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP155Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP156() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP156Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP156' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP156Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP157() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP157Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP157' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP157Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP158() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP158Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP158' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP158Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP159() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP159Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP159' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP159Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP160() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP160Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP160' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP160Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP161() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP161Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP161' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP161Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP162() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP162Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP162' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP162Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP163() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP163Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP163' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP163Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP164() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP164Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP164' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP164Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP165() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP165Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP165' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP165Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP166() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP166Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP166' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP166Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP167() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP167Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP167' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP167Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP168() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP168Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP168' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP168Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP169() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP169Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP169' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP169Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP170() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP170Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP170' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP170Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP171() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP171Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP171' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP171Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP172() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP172Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP172' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP172Column) = value
            End Set
        End Property
        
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
        
    End Class
    
End Class
