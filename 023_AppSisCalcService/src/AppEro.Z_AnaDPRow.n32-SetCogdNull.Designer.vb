Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_AnaDPRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n32() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n32Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n32' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n33() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n33Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n33' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n34() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n34Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n34' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n35() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n35Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n35' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n36() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n36Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n36' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n37() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n37Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n37' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n38() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n38Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n38' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n39() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n39Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n39' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n40() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n40Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n40' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n41() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n41Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n41' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n42() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n42Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n42' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n43() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n43Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n43' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n44() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n44Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n44' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n45() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n45Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n45' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n46() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n46Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n46' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n47() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n47Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n47' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n48() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n48Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n48' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n49() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n49Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n49' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n50() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n50Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n50' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n51() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n51Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n51' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n52() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n52Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n52' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n52Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n53() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n53Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n53' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n53Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n54() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n54Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n54' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n54Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property n55() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.n55Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'n55' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.n55Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.O1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O1' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.O1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.O2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O2' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.O2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.O3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O3' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.O3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.O4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O4' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.O4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O5() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.O5Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O5' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.O5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M1() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.M1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'M1' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.M1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M2() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.M2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'M2' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.M2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Numa() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.NumaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Numa' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.NumaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property O6() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.O6Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'O6' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.O6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s31() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.s31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's31' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.s31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s32() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.s32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's32' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.s32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s33() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.s33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's33' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.s33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cono() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.conoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cono' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.conoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFlstNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.FlstColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFlstNull()
            Me(Me.tableZ_AnaDP.FlstColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCogdNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.CogdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCogdNull()
            Me(Me.tableZ_AnaDP.CogdColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
