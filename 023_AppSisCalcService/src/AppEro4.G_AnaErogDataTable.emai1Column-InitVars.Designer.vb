Partial Public Class AppEro4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class G_AnaErogDataTable
        Inherits Global.System.Data.TypedTableBase(Of G_AnaErogRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property emai1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnemai1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property O12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property O13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SCEspansoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSCEspanso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property s66Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns66
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property O14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CDP18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property s67Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns67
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As G_AnaErogRow
            Get
                Return CType(Me.Rows(index),G_AnaErogRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddG_AnaErogRow(ByVal row As G_AnaErogRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddG_AnaErogRow( _
                    ByVal CodErogante As Short,  _
                    ByVal UtBl As String,  _
                    ByVal PiCf As String,  _
                    ByVal Rags As String,  _
                    ByVal Debr As String,  _
                    ByVal Ragn As String,  _
                    ByVal Reno As String,  _
                    ByVal Sess As String,  _
                    ByVal Dnas As String,  _
                    ByVal Cona As String,  _
                    ByVal Prna As String,  _
                    ByVal Ntel As String,  _
                    ByVal Nfax As String,  _
                    ByVal Emai As String,  _
                    ByVal Indi As String,  _
                    ByVal Coap As String,  _
                    ByVal Comu As String,  _
                    ByVal Prov As String,  _
                    ByVal Indl As String,  _
                    ByVal Capl As String,  _
                    ByVal Coml As String,  _
                    ByVal Prol As String,  _
                    ByVal Indf As String,  _
                    ByVal Capf As String,  _
                    ByVal Comf As String,  _
                    ByVal Prof As String,  _
                    ByVal Cofr As String,  _
                    ByVal Cclr As String,  _
                    ByVal Colr As String,  _
                    ByVal Nolr As String,  _
                    ByVal Selr As String,  _
                    ByVal Dnlr As String,  _
                    ByVal Cnlr As String,  _
                    ByVal Pnlr As String,  _
                    ByVal Inlr As String,  _
                    ByVal Crlr As String,  _
                    ByVal Cplr As String,  _
                    ByVal Prlr As String,  _
                    ByVal Telr As String,  _
                    ByVal Nagi As String,  _
                    ByVal Tiat As String,  _
                    ByVal Main As String,  _
                    ByVal Csc1 As String,  _
                    ByVal Coau As String,  _
                    ByVal Dmqi As Boolean,  _
                    ByVal Sein As String,  _
                    ByVal Csap As String,  _
                    ByVal Cois As String,  _
                    ByVal Stdm As Boolean,  _
                    ByVal Fila As String,  _
                    ByVal Csin As String,  _
                    ByVal Mail As String,  _
                    ByVal Piva As String,  _
                    ByVal Dces As String,  _
                    ByVal Rara As Boolean,  _
                    ByVal Rcts As String,  _
                    ByVal Scoi As Boolean,  _
                    ByVal Boll As String,  _
                    ByVal Ct15 As Double,  _
                    ByVal Crim As Double,  _
                    ByVal Inas As Boolean,  _
                    ByVal Iacc As Double,  _
                    ByVal Iacp As Double,  _
                    ByVal Maen As String,  _
                    ByVal Caim As String,  _
                    ByVal Foso As String,  _
                    ByVal Csen As String,  _
                    ByVal Nudi As Short,  _
                    ByVal CDP1 As Short,  _
                    ByVal CDP2 As Short,  _
                    ByVal CDP3 As Short,  _
                    ByVal CDP4 As Short,  _
                    ByVal CDP5 As Short,  _
                    ByVal CDP6 As Short,  _
                    ByVal CDP7 As Short,  _
                    ByVal CDP8 As Short,  _
                    ByVal CDP9 As Short,  _
                    ByVal CDP10 As Short,  _
                    ByVal CDP11 As Short,  _
                    ByVal CDP12 As Short,  _
                    ByVal CDP13 As Short,  _
                    ByVal CDP14 As Short,  _
                    ByVal CDP15 As String,  _
                    ByVal CDP16 As String,  _
                    ByVal CDP17 As String,  _
                    ByVal Fiel As String,  _
                    ByVal Cfsi As String,  _
                    ByVal Vasl As String,  _
                    ByVal Atti As String,  _
                    ByVal Stat As String,  _
                    ByVal Cong As String,  _
                    ByVal Situ As String,  _
                    ByVal Crut As Double,  _
                    ByVal Imcr As Double,  _
                    ByVal Expr As String,  _
                    ByVal M7701 As Integer,  _
                    ByVal M7702 As Integer,  _
                    ByVal Cfit As String,  _
                    ByVal Niac As String,  _
                    ByVal Nupr As String,  _
                    ByVal Dapr As String,  _
                    ByVal Atqc As String,  _
                    ByVal Cfir As String,  _
                    ByVal Chac As String,  _
                    ByVal Chpe As String,  _
                    ByVal Fpda As Integer,  _
                    ByVal Fpal As Integer,  _
                    ByVal Rida As Integer,  _
                    ByVal Rial As Integer,  _
                    ByVal Nout As Integer,  _
                    ByVal Flse As Boolean,  _
                    ByVal Euro As Boolean,  _
                    ByVal Inpd As String,  _
                    ByVal s01 As String,  _
                    ByVal s02 As String,  _
                    ByVal s03 As String,  _
                    ByVal s04 As String,  _
                    ByVal s05 As String,  _
                    ByVal s06 As String,  _
                    ByVal s07 As String,  _
                    ByVal s08 As String,  _
                    ByVal s09 As String,  _
                    ByVal s10 As String,  _
                    ByVal s11 As String,  _
                    ByVal s12 As String,  _
                    ByVal s13 As String,  _
                    ByVal s14 As String,  _
                    ByVal s15 As String,  _
                    ByVal s16 As String,  _
                    ByVal s17 As String,  _
                    ByVal s18 As String,  _
                    ByVal s19 As String,  _
                    ByVal s20 As String,  _
                    ByVal s21 As String,  _
                    ByVal s22 As String,  _
                    ByVal s23 As String,  _
                    ByVal s24 As String,  _
                    ByVal s25 As String,  _
                    ByVal s26 As String,  _
                    ByVal s27 As String,  _
                    ByVal s28 As String,  _
                    ByVal s29 As String,  _
                    ByVal s30 As String,  _
                    ByVal s31 As String,  _
                    ByVal s32 As String,  _
                    ByVal s33 As String,  _
                    ByVal s34 As String,  _
                    ByVal s35 As String,  _
                    ByVal s36 As String,  _
                    ByVal s37 As String,  _
                    ByVal s38 As String,  _
                    ByVal s39 As String,  _
                    ByVal s40 As String,  _
                    ByVal s41 As String,  _
                    ByVal s42 As String,  _
                    ByVal s43 As String,  _
                    ByVal s44 As String,  _
                    ByVal s45 As String,  _
                    ByVal s46 As String,  _
                    ByVal s47 As String,  _
                    ByVal s48 As String,  _
                    ByVal s49 As String,  _
                    ByVal s50 As String,  _
                    ByVal s51 As String,  _
                    ByVal s52 As String,  _
                    ByVal s53 As String,  _
                    ByVal s54 As String,  _
                    ByVal s55 As String,  _
                    ByVal s56 As String,  _
                    ByVal s57 As String,  _
                    ByVal s58 As String,  _
                    ByVal d01 As Date,  _
                    ByVal d02 As Date,  _
                    ByVal d03 As Date,  _
                    ByVal d04 As Date,  _
                    ByVal d05 As Date,  _
                    ByVal d06 As Date,  _
                    ByVal d07 As Date,  _
                    ByVal d08 As Date,  _
                    ByVal d09 As Date,  _
                    ByVal d10 As Date,  _
                    ByVal n01 As Double,  _
                    ByVal n02 As Double,  _
                    ByVal n03 As Double,  _
                    ByVal n04 As Double,  _
                    ByVal n05 As Double,  _
                    ByVal n06 As Double,  _
                    ByVal n07 As Double,  _
                    ByVal n08 As Double,  _
                    ByVal n09 As Double,  _
                    ByVal n10 As Double,  _
                    ByVal n11 As Double,  _
                    ByVal n12 As Double,  _
                    ByVal n13 As Double,  _
                    ByVal n14 As Double,  _
                    ByVal n15 As Double,  _
                    ByVal n16 As Double,  _
                    ByVal n17 As Double,  _
                    ByVal n18 As Double,  _
                    ByVal n19 As Double,  _
                    ByVal n20 As Double,  _
                    ByVal O1 As Boolean,  _
                    ByVal O2 As Boolean,  _
                    ByVal O3 As Boolean,  _
                    ByVal O4 As Boolean,  _
                    ByVal O5 As Boolean,  _
                    ByVal O6 As Boolean,  _
                    ByVal O7 As Boolean,  _
                    ByVal O8 As Boolean,  _
                    ByVal O9 As Boolean,  _
                    ByVal O10 As Boolean,  _
                    ByVal Boll1 As String,  _
                    ByVal P01 As String,  _
                    ByVal P02 As String,  _
                    ByVal P03 As String,  _
                    ByVal P04 As String,  _
                    ByVal P05 As String,  _
                    ByVal P06 As String,  _
                    ByVal P07 As String,  _
                    ByVal P08 As String,  _
                    ByVal P09 As String,  _
                    ByVal P10 As String,  _
                    ByVal Cods As String,  _
                    ByVal Atfr As Double,  _
                    ByVal Rieu As Boolean,  _
                    ByVal Tidi As Boolean,  _
                    ByVal Fipc As Boolean,  _
                    ByVal Fidi As Boolean,  _
                    ByVal Itdc As Boolean,  _
                    ByVal Itds As Boolean,  _
                    ByVal Rqtc As Boolean,  _
                    ByVal Vadf As String,  _
                    ByVal s59 As String,  _
                    ByVal s60 As String,  _
                    ByVal s61 As String,  _
                    ByVal s62 As String,  _
                    ByVal s63 As String,  _
                    ByVal s64 As String,  _
                    ByVal s65 As String,  _
                    ByVal Logo() As Byte,  _
                    ByVal O11 As Boolean,  _
                    ByVal sfsr As Integer,  _
                    ByVal n21 As Double,  _
                    ByVal PEC As String,  _
                    ByVal emai1 As String,  _
                    ByVal O12 As Boolean,  _
                    ByVal O13 As Boolean,  _
                    ByVal SCEspanso As Boolean,  _
                    ByVal s66 As String,  _
                    ByVal O14 As Boolean,  _
                    ByVal CDP18 As Short,  _
                    ByVal s67 As String) As G_AnaErogRow
            Dim rowG_AnaErogRow As G_AnaErogRow = CType(Me.NewRow,G_AnaErogRow)
            Dim columnValuesArray() As Object = New Object() {CodErogante, UtBl, PiCf, Rags, Debr, Ragn, Reno, Sess, Dnas, Cona, Prna, Ntel, Nfax, Emai, Indi, Coap, Comu, Prov, Indl, Capl, Coml, Prol, Indf, Capf, Comf, Prof, Cofr, Cclr, Colr, Nolr, Selr, Dnlr, Cnlr, Pnlr, Inlr, Crlr, Cplr, Prlr, Telr, Nagi, Tiat, Main, Csc1, Coau, Dmqi, Sein, Csap, Cois, Stdm, Fila, Csin, Mail, Piva, Dces, Rara, Rcts, Scoi, Boll, Ct15, Crim, Inas, Iacc, Iacp, Maen, Caim, Foso, Csen, Nudi, CDP1, CDP2, CDP3, CDP4, CDP5, CDP6, CDP7, CDP8, CDP9, CDP10, CDP11, CDP12, CDP13, CDP14, CDP15, CDP16, CDP17, Fiel, Cfsi, Vasl, Atti, Stat, Cong, Situ, Crut, Imcr, Expr, M7701, M7702, Cfit, Niac, Nupr, Dapr, Atqc, Cfir, Chac, Chpe, Fpda, Fpal, Rida, Rial, Nout, Flse, Euro, Inpd, s01, s02, s03, s04, s05, s06, s07, s08, s09, s10, s11, s12, s13, s14, s15, s16, s17, s18, s19, s20, s21, s22, s23, s24, s25, s26, s27, s28, s29, s30, s31, s32, s33, s34, s35, s36, s37, s38, s39, s40, s41, s42, s43, s44, s45, s46, s47, s48, s49, s50, s51, s52, s53, s54, s55, s56, s57, s58, d01, d02, d03, d04, d05, d06, d07, d08, d09, d10, n01, n02, n03, n04, n05, n06, n07, n08, n09, n10, n11, n12, n13, n14, n15, n16, n17, n18, n19, n20, O1, O2, O3, O4, O5, O6, O7, O8, O9, O10, Boll1, P01, P02, P03, P04, P05, P06, P07, P08, P09, P10, Cods, Atfr, Rieu, Tidi, Fipc, Fidi, Itdc, Itds, Rqtc, Vadf, s59, s60, s61, s62, s63, s64, s65, Logo, O11, sfsr, n21, PEC, emai1, O12, O13, SCEspanso, s66, O14, CDP18, s67}
            rowG_AnaErogRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowG_AnaErogRow)
            Return rowG_AnaErogRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodErogante(ByVal CodErogante As Short) As G_AnaErogRow
            Return CType(Me.Rows.Find(New Object() {CodErogante}),G_AnaErogRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As G_AnaErogDataTable = CType(MyBase.Clone,G_AnaErogDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New G_AnaErogDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnUtBl = MyBase.Columns("UtBl")
            Me.columnPiCf = MyBase.Columns("PiCf")
            Me.columnRags = MyBase.Columns("Rags")
            Me.columnDebr = MyBase.Columns("Debr")
            Me.columnRagn = MyBase.Columns("Ragn")
            Me.columnReno = MyBase.Columns("Reno")
            Me.columnSess = MyBase.Columns("Sess")
            Me.columnDnas = MyBase.Columns("Dnas")
            Me.columnCona = MyBase.Columns("Cona")
            Me.columnPrna = MyBase.Columns("Prna")
            Me.columnNtel = MyBase.Columns("Ntel")
            Me.columnNfax = MyBase.Columns("Nfax")
            Me.columnEmai = MyBase.Columns("Emai")
            Me.columnIndi = MyBase.Columns("Indi")
            Me.columnCoap = MyBase.Columns("Coap")
            Me.columnComu = MyBase.Columns("Comu")
            Me.columnProv = MyBase.Columns("Prov")
            Me.columnIndl = MyBase.Columns("Indl")
            Me.columnCapl = MyBase.Columns("Capl")
            Me.columnComl = MyBase.Columns("Coml")
            Me.columnProl = MyBase.Columns("Prol")
            Me.columnIndf = MyBase.Columns("Indf")
            Me.columnCapf = MyBase.Columns("Capf")
            Me.columnComf = MyBase.Columns("Comf")
            Me.columnProf = MyBase.Columns("Prof")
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
            Me.columnNagi = MyBase.Columns("Nagi")
            Me.columnTiat = MyBase.Columns("Tiat")
            Me.columnMain = MyBase.Columns("Main")
            Me.columnCsc1 = MyBase.Columns("Csc1")
            Me.columnCoau = MyBase.Columns("Coau")
            Me.columnDmqi = MyBase.Columns("Dmqi")
            Me.columnSein = MyBase.Columns("Sein")
            Me.columnCsap = MyBase.Columns("Csap")
            Me.columnCois = MyBase.Columns("Cois")
            Me.columnStdm = MyBase.Columns("Stdm")
            Me.columnFila = MyBase.Columns("Fila")
            Me.columnCsin = MyBase.Columns("Csin")
            Me.columnMail = MyBase.Columns("Mail")
            Me.columnPiva = MyBase.Columns("Piva")
            Me.columnDces = MyBase.Columns("Dces")
            Me.columnRara = MyBase.Columns("Rara")
            Me.columnRcts = MyBase.Columns("Rcts")
            Me.columnScoi = MyBase.Columns("Scoi")
            Me.columnBoll = MyBase.Columns("Boll")
            Me.columnCt15 = MyBase.Columns("Ct15")
            Me.columnCrim = MyBase.Columns("Crim")
            Me.columnInas = MyBase.Columns("Inas")
            Me.columnIacc = MyBase.Columns("Iacc")
            Me.columnIacp = MyBase.Columns("Iacp")
            Me.columnMaen = MyBase.Columns("Maen")
            Me.columnCaim = MyBase.Columns("Caim")
            Me.columnFoso = MyBase.Columns("Foso")
            Me.columnCsen = MyBase.Columns("Csen")
            Me.columnNudi = MyBase.Columns("Nudi")
            Me.columnCDP1 = MyBase.Columns("CDP1")
            Me.columnCDP2 = MyBase.Columns("CDP2")
            Me.columnCDP3 = MyBase.Columns("CDP3")
            Me.columnCDP4 = MyBase.Columns("CDP4")
            Me.columnCDP5 = MyBase.Columns("CDP5")
            Me.columnCDP6 = MyBase.Columns("CDP6")
            Me.columnCDP7 = MyBase.Columns("CDP7")
            Me.columnCDP8 = MyBase.Columns("CDP8")
            Me.columnCDP9 = MyBase.Columns("CDP9")
            Me.columnCDP10 = MyBase.Columns("CDP10")
            Me.columnCDP11 = MyBase.Columns("CDP11")
            Me.columnCDP12 = MyBase.Columns("CDP12")
            Me.columnCDP13 = MyBase.Columns("CDP13")
            Me.columnCDP14 = MyBase.Columns("CDP14")
            Me.columnCDP15 = MyBase.Columns("CDP15")
            Me.columnCDP16 = MyBase.Columns("CDP16")
            Me.columnCDP17 = MyBase.Columns("CDP17")
            Me.columnFiel = MyBase.Columns("Fiel")
            Me.columnCfsi = MyBase.Columns("Cfsi")
            Me.columnVasl = MyBase.Columns("Vasl")
            Me.columnAtti = MyBase.Columns("Atti")
            Me.columnStat = MyBase.Columns("Stat")
            Me.columnCong = MyBase.Columns("Cong")
            Me.columnSitu = MyBase.Columns("Situ")
            Me.columnCrut = MyBase.Columns("Crut")
            Me.columnImcr = MyBase.Columns("Imcr")
            Me.columnExpr = MyBase.Columns("Expr")
            Me.columnM7701 = MyBase.Columns("M7701")
            Me.columnM7702 = MyBase.Columns("M7702")
            Me.columnCfit = MyBase.Columns("Cfit")
            Me.columnNiac = MyBase.Columns("Niac")
            Me.columnNupr = MyBase.Columns("Nupr")
            Me.columnDapr = MyBase.Columns("Dapr")
            Me.columnAtqc = MyBase.Columns("Atqc")
            Me.columnCfir = MyBase.Columns("Cfir")
            Me.columnChac = MyBase.Columns("Chac")
            Me.columnChpe = MyBase.Columns("Chpe")
            Me.columnFpda = MyBase.Columns("Fpda")
            Me.columnFpal = MyBase.Columns("Fpal")
            Me.columnRida = MyBase.Columns("Rida")
            Me.columnRial = MyBase.Columns("Rial")
            Me.columnNout = MyBase.Columns("Nout")
            Me.columnFlse = MyBase.Columns("Flse")
            Me.columnEuro = MyBase.Columns("Euro")
            Me.columnInpd = MyBase.Columns("Inpd")
            Me.columns01 = MyBase.Columns("s01")
            Me.columns02 = MyBase.Columns("s02")
            Me.columns03 = MyBase.Columns("s03")
            Me.columns04 = MyBase.Columns("s04")
            Me.columns05 = MyBase.Columns("s05")
            Me.columns06 = MyBase.Columns("s06")
            Me.columns07 = MyBase.Columns("s07")
            Me.columns08 = MyBase.Columns("s08")
            Me.columns09 = MyBase.Columns("s09")
            Me.columns10 = MyBase.Columns("s10")
            Me.columns11 = MyBase.Columns("s11")
            Me.columns12 = MyBase.Columns("s12")
            Me.columns13 = MyBase.Columns("s13")
            Me.columns14 = MyBase.Columns("s14")
            Me.columns15 = MyBase.Columns("s15")
            Me.columns16 = MyBase.Columns("s16")
            Me.columns17 = MyBase.Columns("s17")
            Me.columns18 = MyBase.Columns("s18")
            Me.columns19 = MyBase.Columns("s19")
            Me.columns20 = MyBase.Columns("s20")
            Me.columns21 = MyBase.Columns("s21")
            Me.columns22 = MyBase.Columns("s22")
            Me.columns23 = MyBase.Columns("s23")
            Me.columns24 = MyBase.Columns("s24")
            Me.columns25 = MyBase.Columns("s25")
            Me.columns26 = MyBase.Columns("s26")
            Me.columns27 = MyBase.Columns("s27")
            Me.columns28 = MyBase.Columns("s28")
            Me.columns29 = MyBase.Columns("s29")
            Me.columns30 = MyBase.Columns("s30")
            Me.columns31 = MyBase.Columns("s31")
            Me.columns32 = MyBase.Columns("s32")
            Me.columns33 = MyBase.Columns("s33")
            Me.columns34 = MyBase.Columns("s34")
            Me.columns35 = MyBase.Columns("s35")
            Me.columns36 = MyBase.Columns("s36")
            Me.columns37 = MyBase.Columns("s37")
            Me.columns38 = MyBase.Columns("s38")
            Me.columns39 = MyBase.Columns("s39")
            Me.columns40 = MyBase.Columns("s40")
            Me.columns41 = MyBase.Columns("s41")
            Me.columns42 = MyBase.Columns("s42")
            Me.columns43 = MyBase.Columns("s43")
            Me.columns44 = MyBase.Columns("s44")
            Me.columns45 = MyBase.Columns("s45")
            Me.columns46 = MyBase.Columns("s46")
            Me.columns47 = MyBase.Columns("s47")
            Me.columns48 = MyBase.Columns("s48")
            Me.columns49 = MyBase.Columns("s49")
            Me.columns50 = MyBase.Columns("s50")
            Me.columns51 = MyBase.Columns("s51")
            Me.columns52 = MyBase.Columns("s52")
            Me.columns53 = MyBase.Columns("s53")
            Me.columns54 = MyBase.Columns("s54")
            Me.columns55 = MyBase.Columns("s55")
            Me.columns56 = MyBase.Columns("s56")
            Me.columns57 = MyBase.Columns("s57")
            Me.columns58 = MyBase.Columns("s58")
            Me.columnd01 = MyBase.Columns("d01")
            Me.columnd02 = MyBase.Columns("d02")
            Me.columnd03 = MyBase.Columns("d03")
            Me.columnd04 = MyBase.Columns("d04")
            Me.columnd05 = MyBase.Columns("d05")
            Me.columnd06 = MyBase.Columns("d06")
            Me.columnd07 = MyBase.Columns("d07")
            Me.columnd08 = MyBase.Columns("d08")
            Me.columnd09 = MyBase.Columns("d09")
            Me.columnd10 = MyBase.Columns("d10")
            Me.columnn01 = MyBase.Columns("n01")
            Me.columnn02 = MyBase.Columns("n02")
            Me.columnn03 = MyBase.Columns("n03")
            Me.columnn04 = MyBase.Columns("n04")
            Me.columnn05 = MyBase.Columns("n05")
            Me.columnn06 = MyBase.Columns("n06")
            Me.columnn07 = MyBase.Columns("n07")
            Me.columnn08 = MyBase.Columns("n08")
            Me.columnn09 = MyBase.Columns("n09")
            Me.columnn10 = MyBase.Columns("n10")
            Me.columnn11 = MyBase.Columns("n11")
            Me.columnn12 = MyBase.Columns("n12")
            Me.columnn13 = MyBase.Columns("n13")
            Me.columnn14 = MyBase.Columns("n14")
            Me.columnn15 = MyBase.Columns("n15")
            Me.columnn16 = MyBase.Columns("n16")
            Me.columnn17 = MyBase.Columns("n17")
            Me.columnn18 = MyBase.Columns("n18")
            Me.columnn19 = MyBase.Columns("n19")
            Me.columnn20 = MyBase.Columns("n20")
            Me.columnO1 = MyBase.Columns("O1")
            Me.columnO2 = MyBase.Columns("O2")
            Me.columnO3 = MyBase.Columns("O3")
            Me.columnO4 = MyBase.Columns("O4")
            Me.columnO5 = MyBase.Columns("O5")
            Me.columnO6 = MyBase.Columns("O6")
            Me.columnO7 = MyBase.Columns("O7")
            Me.columnO8 = MyBase.Columns("O8")
            Me.columnO9 = MyBase.Columns("O9")
            Me.columnO10 = MyBase.Columns("O10")
            Me.columnBoll1 = MyBase.Columns("Boll1")
            Me.columnP01 = MyBase.Columns("P01")
            Me.columnP02 = MyBase.Columns("P02")
            Me.columnP03 = MyBase.Columns("P03")
            Me.columnP04 = MyBase.Columns("P04")
            Me.columnP05 = MyBase.Columns("P05")
            Me.columnP06 = MyBase.Columns("P06")
            Me.columnP07 = MyBase.Columns("P07")
            Me.columnP08 = MyBase.Columns("P08")
            Me.columnP09 = MyBase.Columns("P09")
            Me.columnP10 = MyBase.Columns("P10")
            Me.columnCods = MyBase.Columns("Cods")
            Me.columnAtfr = MyBase.Columns("Atfr")
            Me.columnRieu = MyBase.Columns("Rieu")
            Me.columnTidi = MyBase.Columns("Tidi")
            Me.columnFipc = MyBase.Columns("Fipc")
            Me.columnFidi = MyBase.Columns("Fidi")
            Me.columnItdc = MyBase.Columns("Itdc")
            Me.columnItds = MyBase.Columns("Itds")
            Me.columnRqtc = MyBase.Columns("Rqtc")
            Me.columnVadf = MyBase.Columns("Vadf")
            Me.columns59 = MyBase.Columns("s59")
            Me.columns60 = MyBase.Columns("s60")
            Me.columns61 = MyBase.Columns("s61")
            Me.columns62 = MyBase.Columns("s62")
            Me.columns63 = MyBase.Columns("s63")
            Me.columns64 = MyBase.Columns("s64")
            Me.columns65 = MyBase.Columns("s65")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnO11 = MyBase.Columns("O11")
            Me.columnsfsr = MyBase.Columns("sfsr")
            Me.columnn21 = MyBase.Columns("n21")
            Me.columnPEC = MyBase.Columns("PEC")
            Me.columnemai1 = MyBase.Columns("emai1")
            Me.columnO12 = MyBase.Columns("O12")
            Me.columnO13 = MyBase.Columns("O13")
            Me.columnSCEspanso = MyBase.Columns("SCEspanso")
            Me.columns66 = MyBase.Columns("s66")
            Me.columnO14 = MyBase.Columns("O14")
            Me.columnCDP18 = MyBase.Columns("CDP18")
            Me.columns67 = MyBase.Columns("s67")
        End Sub
        
    End Class
    
End Class
