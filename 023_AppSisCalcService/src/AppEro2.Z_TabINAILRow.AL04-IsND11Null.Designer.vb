Option Strict Off
Option Explicit On

Partial Public Class AppEro2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_TabINAILRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL04() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL04Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL04' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL05() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL05Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL05' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL06() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL06Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL06' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL07() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL07Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL07' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL08() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL08Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL08' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL09() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL09Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL09' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL10() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL10Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL10' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL11() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL11Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL11' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL12() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL12Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL12' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL13() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL13Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL13' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL14() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL14Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL14' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL15() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL15Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL15' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX03() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX03Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX03' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX04() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX04Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX04' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX05() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX05Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX05' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX06() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX06Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX06' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX07() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX07Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX07' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX08() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX08Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX08' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX09() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX09Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX09' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX10() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX10' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX11() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX11' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX12() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX12' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX13() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX13' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX14() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX14' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX15() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX15' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX16() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX16' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TX17() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.TX17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TX17' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.TX17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDT00Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.DT00Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDT00Null()
            Me(Me.tableZ_TabINAIL.DT00Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDT01Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.DT01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDT01Null()
            Me(Me.tableZ_TabINAIL.DT01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND00Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND00Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND00Null()
            Me(Me.tableZ_TabINAIL.ND00Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND01Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND01Null()
            Me(Me.tableZ_TabINAIL.ND01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND02Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND02Null()
            Me(Me.tableZ_TabINAIL.ND02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND03Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND03Null()
            Me(Me.tableZ_TabINAIL.ND03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND04Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND04Null()
            Me(Me.tableZ_TabINAIL.ND04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND05Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND05Null()
            Me(Me.tableZ_TabINAIL.ND05Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND06Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND06Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND06Null()
            Me(Me.tableZ_TabINAIL.ND06Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND07Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND07Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND07Null()
            Me(Me.tableZ_TabINAIL.ND07Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND08Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND08Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND08Null()
            Me(Me.tableZ_TabINAIL.ND08Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND09Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND09Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND09Null()
            Me(Me.tableZ_TabINAIL.ND09Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND10Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetND10Null()
            Me(Me.tableZ_TabINAIL.ND10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsND11Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabINAIL.ND11Column)
        End Function
        
    End Class
    
End Class
