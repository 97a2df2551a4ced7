Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vw_SC_ElencoTestateDataTable
        Inherits Global.System.Data.TypedTableBase(Of vw_SC_ElencoTestateRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TFRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTFRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D201Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD201
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D202Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD202
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D203Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD203
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D204Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD204
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D205Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD205
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D206Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD206
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D207Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD207
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D208Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD208
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D209Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD209
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D210Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD210
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Q1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Q2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Q3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Q4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Q5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Q6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Q7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Q8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Q9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SStdcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSStdc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SProtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSProt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property STCeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTCe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property STBoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTBo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModificataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModificata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Expr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property T_ModificaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT_Modifica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrigineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrigine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProtezioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProtezione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AnnotazioniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnnotazioni
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As vw_SC_ElencoTestateRow
            Get
                Return CType(Me.Rows(index),vw_SC_ElencoTestateRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub Addvw_SC_ElencoTestateRow(ByVal row As vw_SC_ElencoTestateRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function Addvw_SC_ElencoTestateRow(ByVal CodErogante As Integer, ByVal Covo As Short, ByVal Devo As String, ByVal Tipo As String, ByVal INPS As String, ByVal IRPE As String, ByVal TFRA As String, ByVal D201 As String, ByVal D202 As String, ByVal D203 As String, ByVal D204 As String, ByVal D205 As String, ByVal D206 As String, ByVal D207 As String, ByVal D208 As String, ByVal D209 As String, ByVal D210 As String, ByVal Q1 As String, ByVal Q2 As String, ByVal Q3 As String, ByVal Q4 As String, ByVal Q5 As String, ByVal Q6 As String, ByVal Q7 As String, ByVal Q8 As String, ByVal Q9 As String, ByVal I1 As String, ByVal I2 As String, ByVal I3 As String, ByVal I4 As String, ByVal SStdc As String, ByVal SProt As String, ByVal STCe As Boolean, ByVal STBo As Boolean, ByVal Modificata As Date, ByVal Expr1 As String, ByVal Utente As String, ByVal T_Modifica As Byte, ByVal Origine As Short, ByVal Protezione As String, ByVal Annotazioni As String) As vw_SC_ElencoTestateRow
            Dim rowvw_SC_ElencoTestateRow As vw_SC_ElencoTestateRow = CType(Me.NewRow,vw_SC_ElencoTestateRow)
            Dim columnValuesArray() As Object = New Object() {CodErogante, Covo, Devo, Tipo, INPS, IRPE, TFRA, D201, D202, D203, D204, D205, D206, D207, D208, D209, D210, Q1, Q2, Q3, Q4, Q5, Q6, Q7, Q8, Q9, I1, I2, I3, I4, SStdc, SProt, STCe, STBo, Modificata, Expr1, Utente, T_Modifica, Origine, Protezione, Annotazioni}
            rowvw_SC_ElencoTestateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvw_SC_ElencoTestateRow)
            Return rowvw_SC_ElencoTestateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodEroganteCovo(ByVal CodErogante As Integer, ByVal Covo As Short) As vw_SC_ElencoTestateRow
            Return CType(Me.Rows.Find(New Object() {CodErogante, Covo}),vw_SC_ElencoTestateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vw_SC_ElencoTestateDataTable = CType(MyBase.Clone,vw_SC_ElencoTestateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vw_SC_ElencoTestateDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnCovo = MyBase.Columns("Covo")
            Me.columnDevo = MyBase.Columns("Devo")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnINPS = MyBase.Columns("INPS")
            Me.columnIRPE = MyBase.Columns("IRPE")
            Me.columnTFRA = MyBase.Columns("TFRA")
            Me.columnD201 = MyBase.Columns("D201")
            Me.columnD202 = MyBase.Columns("D202")
            Me.columnD203 = MyBase.Columns("D203")
            Me.columnD204 = MyBase.Columns("D204")
            Me.columnD205 = MyBase.Columns("D205")
            Me.columnD206 = MyBase.Columns("D206")
            Me.columnD207 = MyBase.Columns("D207")
            Me.columnD208 = MyBase.Columns("D208")
            Me.columnD209 = MyBase.Columns("D209")
            Me.columnD210 = MyBase.Columns("D210")
            Me.columnQ1 = MyBase.Columns("Q1")
            Me.columnQ2 = MyBase.Columns("Q2")
            Me.columnQ3 = MyBase.Columns("Q3")
            Me.columnQ4 = MyBase.Columns("Q4")
            Me.columnQ5 = MyBase.Columns("Q5")
            Me.columnQ6 = MyBase.Columns("Q6")
            Me.columnQ7 = MyBase.Columns("Q7")
            Me.columnQ8 = MyBase.Columns("Q8")
            Me.columnQ9 = MyBase.Columns("Q9")
            Me.columnI1 = MyBase.Columns("I1")
            Me.columnI2 = MyBase.Columns("I2")
            Me.columnI3 = MyBase.Columns("I3")
            Me.columnI4 = MyBase.Columns("I4")
            Me.columnSStdc = MyBase.Columns("SStdc")
            Me.columnSProt = MyBase.Columns("SProt")
            Me.columnSTCe = MyBase.Columns("STCe")
            Me.columnSTBo = MyBase.Columns("STBo")
            Me.columnModificata = MyBase.Columns("Modificata")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnUtente = MyBase.Columns("Utente")
            Me.columnT_Modifica = MyBase.Columns("T_Modifica")
            Me.columnOrigine = MyBase.Columns("Origine")
            Me.columnProtezione = MyBase.Columns("Protezione")
            Me.columnAnnotazioni = MyBase.Columns("Annotazioni")
        End Sub
        
    End Class
    
End Class
