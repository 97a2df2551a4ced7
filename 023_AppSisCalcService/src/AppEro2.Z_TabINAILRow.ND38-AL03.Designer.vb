Option Strict Off
Option Explicit On

Partial Public Class AppEro2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_TabINAILRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND38() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND38Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND38' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND39() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND39Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND39' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND40() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND40Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND40' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND41() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND41Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND41' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND42() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND42Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND42' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND43() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND43Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND43' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND44() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND44Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND44' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND45() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND45Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND45' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND46() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND46Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND46' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND47() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND47Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND47' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND48() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND48Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND48' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND49() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND49Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND49' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND50() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND50Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND50' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND51() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND51Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND51' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND52() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND52Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND52' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND52Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND53() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND53Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND53' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND53Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND54() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND54Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND54' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND54Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND55() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND55Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND55' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND55Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND56() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND56Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND56' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND56Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND57() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND57Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND57' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND57Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND58() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND58Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND58' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND58Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND59() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND59Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND59' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND59Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND60() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND60Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND60' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND60Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND61() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND61Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND61' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND61Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND62() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND62Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND62' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND62Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND63() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND63Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND63' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND63Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND64() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND64Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND64' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND64Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND65() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND65Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND65' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND65Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND66() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND66Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND66' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND66Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND67() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND67Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND67' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND67Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND68() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND68Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND68' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND68Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND69() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND69Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND69' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND69Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ND70() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.ND70Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND70' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.ND70Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL00() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL00Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL00' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL00Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL01() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL01Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL01' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL02() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL02Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL02' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AL03() As Single
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabINAIL.AL03Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AL03' nella tabella 'Z_TabINAIL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabINAIL.AL03Column) = value
            End Set
        End Property
        
    End Class
    
End Class
