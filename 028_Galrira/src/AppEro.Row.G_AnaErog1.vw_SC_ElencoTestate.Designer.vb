Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class G_AnaErog1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsdebrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog1.debrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetdebrNull()
            Me(Me.tableG_AnaErog1.debrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsErogDNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog1.ErogDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetErogDNull()
            Me(Me.tableG_AnaErog1.ErogDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class vw_SC_ElencoTestateRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_SC_ElencoTestate As vw_SC_ElencoTestateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_SC_ElencoTestate = CType(Me.Table,vw_SC_ElencoTestateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tablevw_SC_ElencoTestate.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Covo() As Short
            Get
                Return CType(Me(Me.tablevw_SC_ElencoTestate.CovoColumn),Short)
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.CovoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Devo() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.DevoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Devo' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.DevoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Tipo' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property INPS() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.INPSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'INPS' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.INPSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IRPE() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.IRPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IRPE' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.IRPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TFRA() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.TFRAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TFRA' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.TFRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D201() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.D201Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D201' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.D201Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D202() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.D202Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D202' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.D202Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D203() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.D203Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D203' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.D203Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D204() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.D204Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D204' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.D204Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D205() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.D205Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D205' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.D205Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D206() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.D206Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D206' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.D206Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D207() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.D207Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D207' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.D207Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D208() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.D208Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D208' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.D208Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D209() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.D209Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D209' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.D209Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D210() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.D210Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D210' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.D210Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Q1() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.Q1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q1' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.Q1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Q2() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.Q2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q2' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.Q2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Q3() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.Q3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q3' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.Q3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Q4() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.Q4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q4' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.Q4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Q5() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.Q5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q5' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.Q5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Q6() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.Q6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q6' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.Q6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Q7() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.Q7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q7' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.Q7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Q8() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.Q8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q8' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.Q8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Q9() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.Q9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q9' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.Q9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I1() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.I1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'I1' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.I1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I2() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.I2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'I2' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.I2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I3() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.I3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'I3' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.I3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I4() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.I4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'I4' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.I4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SStdc() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.SStdcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SStdc' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.SStdcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SProt() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.SProtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SProt' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.SProtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property STCe() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.STCeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'STCe' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.STCeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property STBo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.STBoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'STBo' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.STBoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modificata() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_SC_ElencoTestate.ModificataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Modificata' nella tabella 'vw_SC_ElencoTestate' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_SC_ElencoTestate.ModificataColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
