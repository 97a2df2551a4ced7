Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_AnaDPDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_AnaDPRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property n48Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn48
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property n49Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn49
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property n50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property n51Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn51
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property n52Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn52
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property n53Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn53
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property n54Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn54
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property n55Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn55
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property O1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property O2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property O3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property O4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property O5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNuma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property O6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property conoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncono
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Z_AnaDPRow
            Get
                Return CType(Me.Rows(index),Z_AnaDPRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_AnaDPRowChanging As Z_AnaDPRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_AnaDPRowChanged As Z_AnaDPRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_AnaDPRowDeleting As Z_AnaDPRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_AnaDPRowDeleted As Z_AnaDPRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddZ_AnaDPRow(ByVal row As Z_AnaDPRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddZ_AnaDPRow( _
                    ByVal CodErogante As Integer,  _
                    ByVal CodDipendente As Integer,  _
                    ByVal Flst As Boolean,  _
                    ByVal Cogd As String,  _
                    ByVal Nomd As String,  _
                    ByVal Indd As String,  _
                    ByVal Cmre As String,  _
                    ByVal Pvre As String,  _
                    ByVal Capd As String,  _
                    ByVal Coco As String,  _
                    ByVal Indd31 As String,  _
                    ByVal Cmre31 As String,  _
                    ByVal Pvre31 As String,  _
                    ByVal Capd31 As String,  _
                    ByVal Coco31 As String,  _
                    ByVal Inddap As String,  _
                    ByVal Cmreap As String,  _
                    ByVal Pvreap As String,  _
                    ByVal Capdap As String,  _
                    ByVal Cocoap As String,  _
                    ByVal Indd31ap As String,  _
                    ByVal Cmre31ap As String,  _
                    ByVal Pvre31ap As String,  _
                    ByVal Capd31ap As String,  _
                    ByVal Coco31ap As String,  _
                    ByVal Cmre01as As String,  _
                    ByVal Pvre01as As String,  _
                    ByVal Coco01as As String,  _
                    ByVal Cmna As String,  _
                    ByVal Pvna As String,  _
                    ByVal Cofi As String,  _
                    ByVal Doba As String,  _
                    ByVal Fiba As String,  _
                    ByVal Abib As String,  _
                    ByVal Cabb As String,  _
                    ByVal Nuco As String,  _
                    ByVal Tedi As String,  _
                    ByVal Pvla As String,  _
                    ByVal Ccon As String,  _
                    ByVal Tcon As String,  _
                    ByVal Mipa As String,  _
                    ByVal Cap1 As String,  _
                    ByVal Pev1 As Boolean,  _
                    ByVal Cap2 As String,  _
                    ByVal Pev2 As Boolean,  _
                    ByVal Ivad As String,  _
                    ByVal Maen As String,  _
                    ByVal Nuff As String,  _
                    ByVal Nazi As String,  _
                    ByVal Enda As String,  _
                    ByVal Enal As String,  _
                    ByVal CFCF As String,  _
                    ByVal Decf As String,  _
                    ByVal Nicf As String,  _
                    ByVal Dacf As String,  _
                    ByVal Erco As String,  _
                    ByVal Erno As String,  _
                    ByVal Erin As String,  _
                    ByVal Ercr As String,  _
                    ByVal Erpr As String,  _
                    ByVal Erca As String,  _
                    ByVal Ersx As String,  _
                    ByVal Ercn As String,  _
                    ByVal Erpn As String,  _
                    ByVal Ercf As String,  _
                    ByVal Erdn As String,  _
                    ByVal Cita As String,  _
                    ByVal Pcf1 As String,  _
                    ByVal Pcf2 As String,  _
                    ByVal Pca1 As String,  _
                    ByVal Pca2 As String,  _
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
                    ByVal n01 As Decimal,  _
                    ByVal n02 As Decimal,  _
                    ByVal n03 As Decimal,  _
                    ByVal n04 As Decimal,  _
                    ByVal n05 As Decimal,  _
                    ByVal n06 As Decimal,  _
                    ByVal n07 As Decimal,  _
                    ByVal n08 As Decimal,  _
                    ByVal n09 As Decimal,  _
                    ByVal n10 As Decimal,  _
                    ByVal n11 As Decimal,  _
                    ByVal n12 As Decimal,  _
                    ByVal n13 As Decimal,  _
                    ByVal n14 As Decimal,  _
                    ByVal n15 As Decimal,  _
                    ByVal n16 As Decimal,  _
                    ByVal n17 As Decimal,  _
                    ByVal n18 As Decimal,  _
                    ByVal n19 As Decimal,  _
                    ByVal n20 As Decimal,  _
                    ByVal n21 As Decimal,  _
                    ByVal n22 As Decimal,  _
                    ByVal n23 As Decimal,  _
                    ByVal n24 As Decimal,  _
                    ByVal n25 As Decimal,  _
                    ByVal n26 As Decimal,  _
                    ByVal n27 As Decimal,  _
                    ByVal n28 As Decimal,  _
                    ByVal n29 As Decimal,  _
                    ByVal n30 As Decimal,  _
                    ByVal n31 As Decimal,  _
                    ByVal n32 As Decimal,  _
                    ByVal n33 As Decimal,  _
                    ByVal n34 As Decimal,  _
                    ByVal n35 As Decimal,  _
                    ByVal n36 As Decimal,  _
                    ByVal n37 As Decimal,  _
                    ByVal n38 As Decimal,  _
                    ByVal n39 As Decimal,  _
                    ByVal n40 As Decimal,  _
                    ByVal n41 As Decimal,  _
                    ByVal n42 As Decimal,  _
                    ByVal n43 As Decimal,  _
                    ByVal n44 As Decimal,  _
                    ByVal n45 As Decimal,  _
                    ByVal n46 As Decimal,  _
                    ByVal n47 As Decimal,  _
                    ByVal n48 As Decimal,  _
                    ByVal n49 As Decimal,  _
                    ByVal n50 As Decimal,  _
                    ByVal n51 As Decimal,  _
                    ByVal n52 As Decimal,  _
                    ByVal n53 As Decimal,  _
                    ByVal n54 As Decimal,  _
                    ByVal n55 As Decimal,  _
                    ByVal O1 As Boolean,  _
                    ByVal O2 As Boolean,  _
                    ByVal O3 As Boolean,  _
                    ByVal O4 As Boolean,  _
                    ByVal O5 As Boolean,  _
                    ByVal M1 As String,  _
                    ByVal M2 As String,  _
                    ByVal Numa As String,  _
                    ByVal O6 As Boolean,  _
                    ByVal s31 As String,  _
                    ByVal s32 As String,  _
                    ByVal s33 As String,  _
                    ByVal cono As String) As Z_AnaDPRow
            Dim rowZ_AnaDPRow As Z_AnaDPRow = CType(Me.NewRow,Z_AnaDPRow)
            Dim columnValuesArray() As Object = New Object() {CodErogante, CodDipendente, Flst, Cogd, Nomd, Indd, Cmre, Pvre, Capd, Coco, Indd31, Cmre31, Pvre31, Capd31, Coco31, Inddap, Cmreap, Pvreap, Capdap, Cocoap, Indd31ap, Cmre31ap, Pvre31ap, Capd31ap, Coco31ap, Cmre01as, Pvre01as, Coco01as, Cmna, Pvna, Cofi, Doba, Fiba, Abib, Cabb, Nuco, Tedi, Pvla, Ccon, Tcon, Mipa, Cap1, Pev1, Cap2, Pev2, Ivad, Maen, Nuff, Nazi, Enda, Enal, CFCF, Decf, Nicf, Dacf, Erco, Erno, Erin, Ercr, Erpr, Erca, Ersx, Ercn, Erpn, Ercf, Erdn, Cita, Pcf1, Pcf2, Pca1, Pca2, s01, s02, s03, s04, s05, s06, s07, s08, s09, s10, s11, s12, s13, s14, s15, s16, s17, s18, s19, s20, s21, s22, s23, s24, s25, s26, s27, s28, s29, s30, d01, d02, d03, d04, d05, d06, d07, d08, d09, d10, n01, n02, n03, n04, n05, n06, n07, n08, n09, n10, n11, n12, n13, n14, n15, n16, n17, n18, n19, n20, n21, n22, n23, n24, n25, n26, n27, n28, n29, n30, n31, n32, n33, n34, n35, n36, n37, n38, n39, n40, n41, n42, n43, n44, n45, n46, n47, n48, n49, n50, n51, n52, n53, n54, n55, O1, O2, O3, O4, O5, M1, M2, Numa, O6, s31, s32, s33, cono}
            rowZ_AnaDPRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_AnaDPRow)
            Return rowZ_AnaDPRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCodEroganteCodDipendente(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As Z_AnaDPRow
            Return CType(Me.Rows.Find(New Object() {CodErogante, CodDipendente}),Z_AnaDPRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_AnaDPDataTable = CType(MyBase.Clone,Z_AnaDPDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_AnaDPDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnCodDipendente = MyBase.Columns("CodDipendente")
            Me.columnFlst = MyBase.Columns("Flst")
            Me.columnCogd = MyBase.Columns("Cogd")
            Me.columnNomd = MyBase.Columns("Nomd")
            Me.columnIndd = MyBase.Columns("Indd")
            Me.columnCmre = MyBase.Columns("Cmre")
            Me.columnPvre = MyBase.Columns("Pvre")
            Me.columnCapd = MyBase.Columns("Capd")
            Me.columnCoco = MyBase.Columns("Coco")
            Me.columnIndd31 = MyBase.Columns("Indd31")
            Me.columnCmre31 = MyBase.Columns("Cmre31")
            Me.columnPvre31 = MyBase.Columns("Pvre31")
            Me.columnCapd31 = MyBase.Columns("Capd31")
            Me.columnCoco31 = MyBase.Columns("Coco31")
            Me.columnInddap = MyBase.Columns("Inddap")
            Me.columnCmreap = MyBase.Columns("Cmreap")
            Me.columnPvreap = MyBase.Columns("Pvreap")
            Me.columnCapdap = MyBase.Columns("Capdap")
            Me.columnCocoap = MyBase.Columns("Cocoap")
            Me.columnIndd31ap = MyBase.Columns("Indd31ap")
            Me.columnCmre31ap = MyBase.Columns("Cmre31ap")
            Me.columnPvre31ap = MyBase.Columns("Pvre31ap")
            Me.columnCapd31ap = MyBase.Columns("Capd31ap")
            Me.columnCoco31ap = MyBase.Columns("Coco31ap")
            Me.columnCmre01as = MyBase.Columns("Cmre01as")
            Me.columnPvre01as = MyBase.Columns("Pvre01as")
            Me.columnCoco01as = MyBase.Columns("Coco01as")
            Me.columnCmna = MyBase.Columns("Cmna")
            Me.columnPvna = MyBase.Columns("Pvna")
            Me.columnCofi = MyBase.Columns("Cofi")
            Me.columnDoba = MyBase.Columns("Doba")
            Me.columnFiba = MyBase.Columns("Fiba")
            Me.columnAbib = MyBase.Columns("Abib")
            Me.columnCabb = MyBase.Columns("Cabb")
            Me.columnNuco = MyBase.Columns("Nuco")
            Me.columnTedi = MyBase.Columns("Tedi")
            Me.columnPvla = MyBase.Columns("Pvla")
            Me.columnCcon = MyBase.Columns("Ccon")
            Me.columnTcon = MyBase.Columns("Tcon")
            Me.columnMipa = MyBase.Columns("Mipa")
            Me.columnCap1 = MyBase.Columns("Cap1")
            Me.columnPev1 = MyBase.Columns("Pev1")
            Me.columnCap2 = MyBase.Columns("Cap2")
            Me.columnPev2 = MyBase.Columns("Pev2")
            Me.columnIvad = MyBase.Columns("Ivad")
            Me.columnMaen = MyBase.Columns("Maen")
            Me.columnNuff = MyBase.Columns("Nuff")
            Me.columnNazi = MyBase.Columns("Nazi")
            Me.columnEnda = MyBase.Columns("Enda")
            Me.columnEnal = MyBase.Columns("Enal")
            Me.columnCFCF = MyBase.Columns("CFCF")
            Me.columnDecf = MyBase.Columns("Decf")
            Me.columnNicf = MyBase.Columns("Nicf")
            Me.columnDacf = MyBase.Columns("Dacf")
            Me.columnErco = MyBase.Columns("Erco")
            Me.columnErno = MyBase.Columns("Erno")
            Me.columnErin = MyBase.Columns("Erin")
            Me.columnErcr = MyBase.Columns("Ercr")
            Me.columnErpr = MyBase.Columns("Erpr")
            Me.columnErca = MyBase.Columns("Erca")
            Me.columnErsx = MyBase.Columns("Ersx")
            Me.columnErcn = MyBase.Columns("Ercn")
            Me.columnErpn = MyBase.Columns("Erpn")
            Me.columnErcf = MyBase.Columns("Ercf")
            Me.columnErdn = MyBase.Columns("Erdn")
            Me.columnCita = MyBase.Columns("Cita")
            Me.columnPcf1 = MyBase.Columns("Pcf1")
            Me.columnPcf2 = MyBase.Columns("Pcf2")
            Me.columnPca1 = MyBase.Columns("Pca1")
            Me.columnPca2 = MyBase.Columns("Pca2")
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
            Me.columnn21 = MyBase.Columns("n21")
            Me.columnn22 = MyBase.Columns("n22")
            Me.columnn23 = MyBase.Columns("n23")
            Me.columnn24 = MyBase.Columns("n24")
            Me.columnn25 = MyBase.Columns("n25")
            Me.columnn26 = MyBase.Columns("n26")
            Me.columnn27 = MyBase.Columns("n27")
            Me.columnn28 = MyBase.Columns("n28")
            Me.columnn29 = MyBase.Columns("n29")
            Me.columnn30 = MyBase.Columns("n30")
            Me.columnn31 = MyBase.Columns("n31")
            Me.columnn32 = MyBase.Columns("n32")
            Me.columnn33 = MyBase.Columns("n33")
            Me.columnn34 = MyBase.Columns("n34")
            Me.columnn35 = MyBase.Columns("n35")
            Me.columnn36 = MyBase.Columns("n36")
            Me.columnn37 = MyBase.Columns("n37")
            Me.columnn38 = MyBase.Columns("n38")
            Me.columnn39 = MyBase.Columns("n39")
            Me.columnn40 = MyBase.Columns("n40")
            Me.columnn41 = MyBase.Columns("n41")
            Me.columnn42 = MyBase.Columns("n42")
            Me.columnn43 = MyBase.Columns("n43")
            Me.columnn44 = MyBase.Columns("n44")
            Me.columnn45 = MyBase.Columns("n45")
            Me.columnn46 = MyBase.Columns("n46")
            Me.columnn47 = MyBase.Columns("n47")
            Me.columnn48 = MyBase.Columns("n48")
            Me.columnn49 = MyBase.Columns("n49")
            Me.columnn50 = MyBase.Columns("n50")
            Me.columnn51 = MyBase.Columns("n51")
            Me.columnn52 = MyBase.Columns("n52")
            Me.columnn53 = MyBase.Columns("n53")
            Me.columnn54 = MyBase.Columns("n54")
            Me.columnn55 = MyBase.Columns("n55")
            Me.columnO1 = MyBase.Columns("O1")
            Me.columnO2 = MyBase.Columns("O2")
            Me.columnO3 = MyBase.Columns("O3")
            Me.columnO4 = MyBase.Columns("O4")
            Me.columnO5 = MyBase.Columns("O5")
            Me.columnM1 = MyBase.Columns("M1")
            Me.columnM2 = MyBase.Columns("M2")
            Me.columnNuma = MyBase.Columns("Numa")
            Me.columnO6 = MyBase.Columns("O6")
            Me.columns31 = MyBase.Columns("s31")
            Me.columns32 = MyBase.Columns("s32")
            Me.columns33 = MyBase.Columns("s33")
            Me.columncono = MyBase.Columns("cono")
        End Sub
        
    End Class
    
End Class
