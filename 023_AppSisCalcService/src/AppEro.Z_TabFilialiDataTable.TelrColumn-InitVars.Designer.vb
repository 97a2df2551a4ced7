Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_TabFilialiDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_TabFilialiRow)
        
        Private columnCodErogante As Global.System.Data.DataColumn
        
        Private columnCodice As Global.System.Data.DataColumn
        
        Private columnRags As Global.System.Data.DataColumn
        
        Private columnIndi As Global.System.Data.DataColumn
        
        Private columnCoap As Global.System.Data.DataColumn
        
        Private columnComu As Global.System.Data.DataColumn
        
        Private columnProv As Global.System.Data.DataColumn
        
        Private columnMain As Global.System.Data.DataColumn
        
        Private columnSein As Global.System.Data.DataColumn
        
        Private columnTiat As Global.System.Data.DataColumn
        
        Private columnCsap As Global.System.Data.DataColumn
        
        Private columnFila As Global.System.Data.DataColumn
        
        Private columnDmqi As Global.System.Data.DataColumn
        
        Private columnCois As Global.System.Data.DataColumn
        
        Private columnCsc1 As Global.System.Data.DataColumn
        
        Private columnCoau As Global.System.Data.DataColumn
        
        Private columnCCin As Global.System.Data.DataColumn
        
        Private columnSias As Global.System.Data.DataColumn
        
        Private columnMail As Global.System.Data.DataColumn
        
        Private columnVota As Global.System.Data.DataColumn
        
        Private columnGein As Global.System.Data.DataColumn
        
        Private columnMaen As Global.System.Data.DataColumn
        
        Private columnCaim As Global.System.Data.DataColumn
        
        Private columnCsen As Global.System.Data.DataColumn
        
        Private columnInpd As Global.System.Data.DataColumn
        
        Private columnCofr As Global.System.Data.DataColumn
        
        Private columnCclr As Global.System.Data.DataColumn
        
        Private columnColr As Global.System.Data.DataColumn
        
        Private columnNolr As Global.System.Data.DataColumn
        
        Private columnSelr As Global.System.Data.DataColumn
        
        Private columnDnlr As Global.System.Data.DataColumn
        
        Private columnCnlr As Global.System.Data.DataColumn
        
        Private columnPnlr As Global.System.Data.DataColumn
        
        Private columnInlr As Global.System.Data.DataColumn
        
        Private columnCrlr As Global.System.Data.DataColumn
        
        Private columnCplr As Global.System.Data.DataColumn
        
        Private columnPrlr As Global.System.Data.DataColumn
        
        Private columnTelr As Global.System.Data.DataColumn
        
        Private columnIndiUL As Global.System.Data.DataColumn
        
        Private columnCoapUL As Global.System.Data.DataColumn
        
        Private columnComuUL As Global.System.Data.DataColumn
        
        Private columnProvUL As Global.System.Data.DataColumn
        
        Private columnCComUL As Global.System.Data.DataColumn
        
        Private columnnTelUL As Global.System.Data.DataColumn
        
        Private columnnFaxUL As Global.System.Data.DataColumn
        
        Private columnemaiUL As Global.System.Data.DataColumn
        
        Private columnboll As Global.System.Data.DataColumn
        
        Private columns40 As Global.System.Data.DataColumn
        
        Private columns48 As Global.System.Data.DataColumn
        
        Private columns49 As Global.System.Data.DataColumn
        
        Private columns50 As Global.System.Data.DataColumn
        
        Private columnVadf As Global.System.Data.DataColumn
        
        Private columnCods As Global.System.Data.DataColumn
        
        Private columnChac As Global.System.Data.DataColumn
        
        Private columnChpe As Global.System.Data.DataColumn
        
        Private columns58 As Global.System.Data.DataColumn
        
        Private columns59 As Global.System.Data.DataColumn
        
        Private columns60 As Global.System.Data.DataColumn
        
        Private columns61 As Global.System.Data.DataColumn
        
        Private columns62 As Global.System.Data.DataColumn
        
        Private columns63 As Global.System.Data.DataColumn
        
        Private columns64 As Global.System.Data.DataColumn
        
        Private columns65 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TelrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IndiULColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndiUL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CoapULColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoapUL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComuULColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComuUL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProvULColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProvUL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CComULColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCComUL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nTelULColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnTelUL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nFaxULColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnFaxUL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property emaiULColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemaiUL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bollColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnboll
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns40
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s48Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns48
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s49Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns49
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VadfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVadf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCods
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChacColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChac
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChpeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChpe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s58Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns58
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s59Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns59
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s60Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns60
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s61Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns61
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s62Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns62
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s63Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns63
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s64Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns64
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s65Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns65
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Z_TabFilialiRow
            Get
                Return CType(Me.Rows(index),Z_TabFilialiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_TabFilialiRowChanging As Z_TabFilialiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_TabFilialiRowChanged As Z_TabFilialiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_TabFilialiRowDeleting As Z_TabFilialiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_TabFilialiRowDeleted As Z_TabFilialiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddZ_TabFilialiRow(ByVal row As Z_TabFilialiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddZ_TabFilialiRow(ByVal CodErogante As Integer, ByVal Codice As Integer, ByVal Rags As String, ByVal Indi As String, ByVal Coap As String, ByVal Comu As String, ByVal Prov As String, ByVal Main As String, ByVal Sein As String, ByVal Tiat As String, ByVal Csap As String, ByVal Fila As String, ByVal Dmqi As Boolean, ByVal Cois As String, ByVal Csc1 As String, ByVal Coau As String, ByVal CCin As String, ByVal Sias As String, ByVal Mail As String, ByVal Vota As String, ByVal Gein As String, ByVal Maen As String, ByVal Caim As String, ByVal Csen As String, ByVal Inpd As String, ByVal Cofr As String, ByVal Cclr As String, ByVal Colr As String, ByVal Nolr As String, ByVal Selr As String, ByVal Dnlr As String, ByVal Cnlr As String, ByVal Pnlr As String, ByVal Inlr As String, ByVal Crlr As String, ByVal Cplr As String, ByVal Prlr As String, ByVal Telr As String, ByVal IndiUL As String, ByVal CoapUL As String, ByVal ComuUL As String, ByVal ProvUL As String, ByVal CComUL As String, ByVal nTelUL As String, ByVal nFaxUL As String, ByVal emaiUL As String, ByVal boll As String, ByVal s40 As String, ByVal s48 As String, ByVal s49 As String, ByVal s50 As String, ByVal Vadf As String, ByVal Cods As String, ByVal Chac As String, ByVal Chpe As String, ByVal s58 As String, ByVal s59 As String, ByVal s60 As String, ByVal s61 As String, ByVal s62 As String, ByVal s63 As String, ByVal s64 As String, ByVal s65 As String) As Z_TabFilialiRow
            Dim rowZ_TabFilialiRow As Z_TabFilialiRow = CType(Me.NewRow,Z_TabFilialiRow)
            Dim columnValuesArray() As Object = New Object() {CodErogante, Codice, Rags, Indi, Coap, Comu, Prov, Main, Sein, Tiat, Csap, Fila, Dmqi, Cois, Csc1, Coau, CCin, Sias, Mail, Vota, Gein, Maen, Caim, Csen, Inpd, Cofr, Cclr, Colr, Nolr, Selr, Dnlr, Cnlr, Pnlr, Inlr, Crlr, Cplr, Prlr, Telr, IndiUL, CoapUL, ComuUL, ProvUL, CComUL, nTelUL, nFaxUL, emaiUL, boll, s40, s48, s49, s50, Vadf, Cods, Chac, Chpe, s58, s59, s60, s61, s62, s63, s64, s65}
            rowZ_TabFilialiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_TabFilialiRow)
            Return rowZ_TabFilialiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCodEroganteCodice(ByVal CodErogante As Integer, ByVal Codice As Integer) As Z_TabFilialiRow
            Return CType(Me.Rows.Find(New Object() {CodErogante, Codice}),Z_TabFilialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_TabFilialiDataTable = CType(MyBase.Clone,Z_TabFilialiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_TabFilialiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnCodice = MyBase.Columns("Codice")
            Me.columnRags = MyBase.Columns("Rags")
            Me.columnIndi = MyBase.Columns("Indi")
            Me.columnCoap = MyBase.Columns("Coap")
            Me.columnComu = MyBase.Columns("Comu")
            Me.columnProv = MyBase.Columns("Prov")
            Me.columnMain = MyBase.Columns("Main")
            Me.columnSein = MyBase.Columns("Sein")
            Me.columnTiat = MyBase.Columns("Tiat")
            Me.columnCsap = MyBase.Columns("Csap")
            Me.columnFila = MyBase.Columns("Fila")
            Me.columnDmqi = MyBase.Columns("Dmqi")
            Me.columnCois = MyBase.Columns("Cois")
            Me.columnCsc1 = MyBase.Columns("Csc1")
            Me.columnCoau = MyBase.Columns("Coau")
            Me.columnCCin = MyBase.Columns("CCin")
            Me.columnSias = MyBase.Columns("Sias")
            Me.columnMail = MyBase.Columns("Mail")
            Me.columnVota = MyBase.Columns("Vota")
            Me.columnGein = MyBase.Columns("Gein")
            Me.columnMaen = MyBase.Columns("Maen")
            Me.columnCaim = MyBase.Columns("Caim")
            Me.columnCsen = MyBase.Columns("Csen")
            Me.columnInpd = MyBase.Columns("Inpd")
            Me.columnCofr = MyBase.Columns("Cofr")
            Me.columnCclr = MyBase.Columns("Cclr")
            Me.columnColr = MyBase.Columns("Colr")
            Me.columnNolr = MyBase.Columns("Nolr")
            Me.columnSelr = MyBase.Columns("Selr")
            Me.columnDnlr = MyBase.Columns("Dnlr")
            Me.columnCnlr = MyBase.Columns("Cnlr")
            Me.columnPnlr = MyBase.Columns("Pnlr")
            Me.columnInlr = MyBase.Columns("Inlr")
            Me.columnCrlr = MyBase.Columns("Crlr")
            Me.columnCplr = MyBase.Columns("Cplr")
            Me.columnPrlr = MyBase.Columns("Prlr")
            Me.columnTelr = MyBase.Columns("Telr")
            Me.columnIndiUL = MyBase.Columns("IndiUL")
            Me.columnCoapUL = MyBase.Columns("CoapUL")
            Me.columnComuUL = MyBase.Columns("ComuUL")
            Me.columnProvUL = MyBase.Columns("ProvUL")
            Me.columnCComUL = MyBase.Columns("CComUL")
            Me.columnnTelUL = MyBase.Columns("nTelUL")
            Me.columnnFaxUL = MyBase.Columns("nFaxUL")
            Me.columnemaiUL = MyBase.Columns("emaiUL")
            Me.columnboll = MyBase.Columns("boll")
            Me.columns40 = MyBase.Columns("s40")
            Me.columns48 = MyBase.Columns("s48")
            Me.columns49 = MyBase.Columns("s49")
            Me.columns50 = MyBase.Columns("s50")
            Me.columnVadf = MyBase.Columns("Vadf")
            Me.columnCods = MyBase.Columns("Cods")
            Me.columnChac = MyBase.Columns("Chac")
            Me.columnChpe = MyBase.Columns("Chpe")
            Me.columns58 = MyBase.Columns("s58")
            Me.columns59 = MyBase.Columns("s59")
            Me.columns60 = MyBase.Columns("s60")
            Me.columns61 = MyBase.Columns("s61")
            Me.columns62 = MyBase.Columns("s62")
            Me.columns63 = MyBase.Columns("s63")
            Me.columns64 = MyBase.Columns("s64")
            Me.columns65 = MyBase.Columns("s65")
        End Sub
        
    End Class
    
End Class
