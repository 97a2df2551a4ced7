Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class P_GesPresenzeLURow
        Inherits Global.System.Data.DataRow
        
        Private tableP_GesPresenzeLU As P_GesPresenzeLUDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g02() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g02Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g02' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g03() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g03Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g03' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g04() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g04Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g04' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g05() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g05Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g05' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g06() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g06Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g06' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g07() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g07Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g07' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g08() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g08Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g08' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g09() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g09Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g09' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g10() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g10' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g11() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g11' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g12() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g12' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g13() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g13' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g14() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g14' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g15() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g15' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g16() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g16' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g17() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g17' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g18() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g18' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g19() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g19' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g20() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g20' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g21() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g21' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g22() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g22' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g23() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g23' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g24() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g24' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g25() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g25' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g26() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g26' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g27() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g27' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g28() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g28' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g29() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g29' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g30() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g30' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g31() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.g31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'g31' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cofi() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.CofiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cofi' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.CofiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Blocco() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.BloccoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Blocco' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.BloccoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableP_GesPresenzeLU.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'P_GesPresenzeLU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstVmorNull() As Boolean
            Return Me.IsNull(Me.tableP_GesPresenzeLU.tVmorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettVmorNull()
            Me(Me.tableP_GesPresenzeLU.tVmorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstVmggNull() As Boolean
            Return Me.IsNull(Me.tableP_GesPresenzeLU.tVmggColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettVmggNull()
            Me(Me.tableP_GesPresenzeLU.tVmggColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isg01Null() As Boolean
            Return Me.IsNull(Me.tableP_GesPresenzeLU.g01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setg01Null()
            Me(Me.tableP_GesPresenzeLU.g01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isg02Null() As Boolean
            Return Me.IsNull(Me.tableP_GesPresenzeLU.g02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setg02Null()
            Me(Me.tableP_GesPresenzeLU.g02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isg03Null() As Boolean
            Return Me.IsNull(Me.tableP_GesPresenzeLU.g03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setg03Null()
            Me(Me.tableP_GesPresenzeLU.g03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isg04Null() As Boolean
            Return Me.IsNull(Me.tableP_GesPresenzeLU.g04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setg04Null()
            Me(Me.tableP_GesPresenzeLU.g04Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
