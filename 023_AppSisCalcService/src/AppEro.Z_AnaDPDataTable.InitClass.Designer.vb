Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_AnaDPDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_AnaDPRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnCodDipendente = New Global.System.Data.DataColumn("CodDipendente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDipendente)
            Me.columnFlst = New Global.System.Data.DataColumn("Flst", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlst)
            Me.columnCogd = New Global.System.Data.DataColumn("Cogd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCogd)
            Me.columnNomd = New Global.System.Data.DataColumn("Nomd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomd)
            Me.columnIndd = New Global.System.Data.DataColumn("Indd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndd)
            Me.columnCmre = New Global.System.Data.DataColumn("Cmre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmre)
            Me.columnPvre = New Global.System.Data.DataColumn("Pvre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPvre)
            Me.columnCapd = New Global.System.Data.DataColumn("Capd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapd)
            Me.columnCoco = New Global.System.Data.DataColumn("Coco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoco)
            Me.columnIndd31 = New Global.System.Data.DataColumn("Indd31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndd31)
            Me.columnCmre31 = New Global.System.Data.DataColumn("Cmre31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmre31)
            Me.columnPvre31 = New Global.System.Data.DataColumn("Pvre31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPvre31)
            Me.columnCapd31 = New Global.System.Data.DataColumn("Capd31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapd31)
            Me.columnCoco31 = New Global.System.Data.DataColumn("Coco31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoco31)
            Me.columnInddap = New Global.System.Data.DataColumn("Inddap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInddap)
            Me.columnCmreap = New Global.System.Data.DataColumn("Cmreap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmreap)
            Me.columnPvreap = New Global.System.Data.DataColumn("Pvreap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPvreap)
            Me.columnCapdap = New Global.System.Data.DataColumn("Capdap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapdap)
            Me.columnCocoap = New Global.System.Data.DataColumn("Cocoap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCocoap)
            Me.columnIndd31ap = New Global.System.Data.DataColumn("Indd31ap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndd31ap)
            Me.columnCmre31ap = New Global.System.Data.DataColumn("Cmre31ap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmre31ap)
            Me.columnPvre31ap = New Global.System.Data.DataColumn("Pvre31ap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPvre31ap)
            Me.columnCapd31ap = New Global.System.Data.DataColumn("Capd31ap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapd31ap)
            Me.columnCoco31ap = New Global.System.Data.DataColumn("Coco31ap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoco31ap)
            Me.columnCmre01as = New Global.System.Data.DataColumn("Cmre01as", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmre01as)
            Me.columnPvre01as = New Global.System.Data.DataColumn("Pvre01as", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPvre01as)
            Me.columnCoco01as = New Global.System.Data.DataColumn("Coco01as", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoco01as)
            Me.columnCmna = New Global.System.Data.DataColumn("Cmna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmna)
            Me.columnPvna = New Global.System.Data.DataColumn("Pvna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPvna)
            Me.columnCofi = New Global.System.Data.DataColumn("Cofi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCofi)
            Me.columnDoba = New Global.System.Data.DataColumn("Doba", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoba)
            Me.columnFiba = New Global.System.Data.DataColumn("Fiba", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFiba)
            Me.columnAbib = New Global.System.Data.DataColumn("Abib", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbib)
            Me.columnCabb = New Global.System.Data.DataColumn("Cabb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabb)
            Me.columnNuco = New Global.System.Data.DataColumn("Nuco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNuco)
            Me.columnTedi = New Global.System.Data.DataColumn("Tedi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTedi)
            Me.columnPvla = New Global.System.Data.DataColumn("Pvla", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPvla)
            Me.columnCcon = New Global.System.Data.DataColumn("Ccon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCcon)
            Me.columnTcon = New Global.System.Data.DataColumn("Tcon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTcon)
            Me.columnMipa = New Global.System.Data.DataColumn("Mipa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMipa)
            Me.columnCap1 = New Global.System.Data.DataColumn("Cap1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCap1)
            Me.columnPev1 = New Global.System.Data.DataColumn("Pev1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPev1)
            Me.columnCap2 = New Global.System.Data.DataColumn("Cap2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCap2)
            Me.columnPev2 = New Global.System.Data.DataColumn("Pev2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPev2)
            Me.columnIvad = New Global.System.Data.DataColumn("Ivad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIvad)
            Me.columnMaen = New Global.System.Data.DataColumn("Maen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaen)
            Me.columnNuff = New Global.System.Data.DataColumn("Nuff", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNuff)
            Me.columnNazi = New Global.System.Data.DataColumn("Nazi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNazi)
            Me.columnEnda = New Global.System.Data.DataColumn("Enda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnda)
            Me.columnEnal = New Global.System.Data.DataColumn("Enal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnal)
            Me.columnCFCF = New Global.System.Data.DataColumn("CFCF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCFCF)
            Me.columnDecf = New Global.System.Data.DataColumn("Decf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecf)
            Me.columnNicf = New Global.System.Data.DataColumn("Nicf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNicf)
            Me.columnDacf = New Global.System.Data.DataColumn("Dacf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDacf)
            Me.columnErco = New Global.System.Data.DataColumn("Erco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErco)
            Me.columnErno = New Global.System.Data.DataColumn("Erno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErno)
            Me.columnErin = New Global.System.Data.DataColumn("Erin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErin)
            Me.columnErcr = New Global.System.Data.DataColumn("Ercr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErcr)
            Me.columnErpr = New Global.System.Data.DataColumn("Erpr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErpr)
            Me.columnErca = New Global.System.Data.DataColumn("Erca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErca)
            Me.columnErsx = New Global.System.Data.DataColumn("Ersx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErsx)
            Me.columnErcn = New Global.System.Data.DataColumn("Ercn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErcn)
            Me.columnErpn = New Global.System.Data.DataColumn("Erpn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErpn)
            Me.columnErcf = New Global.System.Data.DataColumn("Ercf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErcf)
            Me.columnErdn = New Global.System.Data.DataColumn("Erdn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErdn)
            Me.columnCita = New Global.System.Data.DataColumn("Cita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCita)
            Me.columnPcf1 = New Global.System.Data.DataColumn("Pcf1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPcf1)
            Me.columnPcf2 = New Global.System.Data.DataColumn("Pcf2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPcf2)
            Me.columnPca1 = New Global.System.Data.DataColumn("Pca1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPca1)
            Me.columnPca2 = New Global.System.Data.DataColumn("Pca2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPca2)
            Me.columns01 = New Global.System.Data.DataColumn("s01", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns01)
            Me.columns02 = New Global.System.Data.DataColumn("s02", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns02)
            Me.columns03 = New Global.System.Data.DataColumn("s03", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns03)
            Me.columns04 = New Global.System.Data.DataColumn("s04", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns04)
            Me.columns05 = New Global.System.Data.DataColumn("s05", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns05)
            Me.columns06 = New Global.System.Data.DataColumn("s06", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns06)
            Me.columns07 = New Global.System.Data.DataColumn("s07", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns07)
            Me.columns08 = New Global.System.Data.DataColumn("s08", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns08)
            Me.columns09 = New Global.System.Data.DataColumn("s09", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns09)
            Me.columns10 = New Global.System.Data.DataColumn("s10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns10)
            Me.columns11 = New Global.System.Data.DataColumn("s11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns11)
            Me.columns12 = New Global.System.Data.DataColumn("s12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns12)
            Me.columns13 = New Global.System.Data.DataColumn("s13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns13)
            Me.columns14 = New Global.System.Data.DataColumn("s14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns14)
            Me.columns15 = New Global.System.Data.DataColumn("s15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns15)
            Me.columns16 = New Global.System.Data.DataColumn("s16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns16)
            Me.columns17 = New Global.System.Data.DataColumn("s17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns17)
            Me.columns18 = New Global.System.Data.DataColumn("s18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns18)
            Me.columns19 = New Global.System.Data.DataColumn("s19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns19)
            Me.columns20 = New Global.System.Data.DataColumn("s20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns20)
            Me.columns21 = New Global.System.Data.DataColumn("s21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns21)
            Me.columns22 = New Global.System.Data.DataColumn("s22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns22)
            Me.columns23 = New Global.System.Data.DataColumn("s23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns23)
            Me.columns24 = New Global.System.Data.DataColumn("s24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns24)
            Me.columns25 = New Global.System.Data.DataColumn("s25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns25)
            Me.columns26 = New Global.System.Data.DataColumn("s26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns26)
            Me.columns27 = New Global.System.Data.DataColumn("s27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns27)
            Me.columns28 = New Global.System.Data.DataColumn("s28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns28)
            Me.columns29 = New Global.System.Data.DataColumn("s29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns29)
            Me.columns30 = New Global.System.Data.DataColumn("s30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns30)
            Me.columnd01 = New Global.System.Data.DataColumn("d01", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd01)
            Me.columnd02 = New Global.System.Data.DataColumn("d02", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd02)
            Me.columnd03 = New Global.System.Data.DataColumn("d03", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd03)
            Me.columnd04 = New Global.System.Data.DataColumn("d04", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd04)
            Me.columnd05 = New Global.System.Data.DataColumn("d05", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd05)
            Me.columnd06 = New Global.System.Data.DataColumn("d06", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd06)
            Me.columnd07 = New Global.System.Data.DataColumn("d07", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd07)
            Me.columnd08 = New Global.System.Data.DataColumn("d08", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd08)
            Me.columnd09 = New Global.System.Data.DataColumn("d09", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd09)
            Me.columnd10 = New Global.System.Data.DataColumn("d10", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd10)
            Me.columnn01 = New Global.System.Data.DataColumn("n01", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn01)
            Me.columnn02 = New Global.System.Data.DataColumn("n02", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn02)
            Me.columnn03 = New Global.System.Data.DataColumn("n03", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn03)
            Me.columnn04 = New Global.System.Data.DataColumn("n04", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn04)
            Me.columnn05 = New Global.System.Data.DataColumn("n05", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn05)
            Me.columnn06 = New Global.System.Data.DataColumn("n06", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn06)
            Me.columnn07 = New Global.System.Data.DataColumn("n07", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn07)
            Me.columnn08 = New Global.System.Data.DataColumn("n08", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn08)
            Me.columnn09 = New Global.System.Data.DataColumn("n09", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn09)
            Me.columnn10 = New Global.System.Data.DataColumn("n10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn10)
            Me.columnn11 = New Global.System.Data.DataColumn("n11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn11)
            Me.columnn12 = New Global.System.Data.DataColumn("n12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn12)
            Me.columnn13 = New Global.System.Data.DataColumn("n13", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn13)
            Me.columnn14 = New Global.System.Data.DataColumn("n14", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn14)
            Me.columnn15 = New Global.System.Data.DataColumn("n15", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn15)
            Me.columnn16 = New Global.System.Data.DataColumn("n16", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn16)
            Me.columnn17 = New Global.System.Data.DataColumn("n17", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn17)
            Me.columnn18 = New Global.System.Data.DataColumn("n18", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn18)
            Me.columnn19 = New Global.System.Data.DataColumn("n19", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn19)
            Me.columnn20 = New Global.System.Data.DataColumn("n20", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn20)
            Me.columnn21 = New Global.System.Data.DataColumn("n21", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn21)
            Me.columnn22 = New Global.System.Data.DataColumn("n22", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn22)
            Me.columnn23 = New Global.System.Data.DataColumn("n23", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn23)
            Me.columnn24 = New Global.System.Data.DataColumn("n24", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn24)
            Me.columnn25 = New Global.System.Data.DataColumn("n25", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn25)
            Me.columnn26 = New Global.System.Data.DataColumn("n26", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn26)
            Me.columnn27 = New Global.System.Data.DataColumn("n27", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn27)
            Me.columnn28 = New Global.System.Data.DataColumn("n28", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn28)
            Me.columnn29 = New Global.System.Data.DataColumn("n29", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn29)
            Me.columnn30 = New Global.System.Data.DataColumn("n30", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn30)
            Me.columnn31 = New Global.System.Data.DataColumn("n31", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn31)
            Me.columnn32 = New Global.System.Data.DataColumn("n32", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn32)
            Me.columnn33 = New Global.System.Data.DataColumn("n33", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn33)
            Me.columnn34 = New Global.System.Data.DataColumn("n34", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn34)
            Me.columnn35 = New Global.System.Data.DataColumn("n35", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn35)
            Me.columnn36 = New Global.System.Data.DataColumn("n36", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn36)
            Me.columnn37 = New Global.System.Data.DataColumn("n37", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn37)
            Me.columnn38 = New Global.System.Data.DataColumn("n38", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn38)
            Me.columnn39 = New Global.System.Data.DataColumn("n39", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn39)
            Me.columnn40 = New Global.System.Data.DataColumn("n40", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn40)
            Me.columnn41 = New Global.System.Data.DataColumn("n41", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn41)
            Me.columnn42 = New Global.System.Data.DataColumn("n42", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn42)
            Me.columnn43 = New Global.System.Data.DataColumn("n43", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn43)
            Me.columnn44 = New Global.System.Data.DataColumn("n44", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn44)
            Me.columnn45 = New Global.System.Data.DataColumn("n45", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn45)
            Me.columnn46 = New Global.System.Data.DataColumn("n46", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn46)
            Me.columnn47 = New Global.System.Data.DataColumn("n47", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn47)
            Me.columnn48 = New Global.System.Data.DataColumn("n48", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn48)
            Me.columnn49 = New Global.System.Data.DataColumn("n49", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn49)
            Me.columnn50 = New Global.System.Data.DataColumn("n50", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn50)
            Me.columnn51 = New Global.System.Data.DataColumn("n51", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn51)
            Me.columnn52 = New Global.System.Data.DataColumn("n52", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn52)
            Me.columnn53 = New Global.System.Data.DataColumn("n53", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn53)
            Me.columnn54 = New Global.System.Data.DataColumn("n54", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn54)
            Me.columnn55 = New Global.System.Data.DataColumn("n55", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn55)
            Me.columnO1 = New Global.System.Data.DataColumn("O1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO1)
            Me.columnO2 = New Global.System.Data.DataColumn("O2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO2)
            Me.columnO3 = New Global.System.Data.DataColumn("O3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO3)
            Me.columnO4 = New Global.System.Data.DataColumn("O4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO4)
            Me.columnO5 = New Global.System.Data.DataColumn("O5", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO5)
            Me.columnM1 = New Global.System.Data.DataColumn("M1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM1)
            Me.columnM2 = New Global.System.Data.DataColumn("M2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM2)
            Me.columnNuma = New Global.System.Data.DataColumn("Numa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNuma)
            Me.columnO6 = New Global.System.Data.DataColumn("O6", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO6)
            Me.columns31 = New Global.System.Data.DataColumn("s31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns31)
            Me.columns32 = New Global.System.Data.DataColumn("s32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns32)
            Me.columns33 = New Global.System.Data.DataColumn("s33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns33)
            Me.columncono = New Global.System.Data.DataColumn("cono", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncono)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodErogante, Me.columnCodDipendente}, true))
            Me.columnCodErogante.AllowDBNull = false
            Me.columnCodDipendente.AllowDBNull = false
            Me.columnCogd.MaxLength = 40
            Me.columnNomd.MaxLength = 40
            Me.columnIndd.MaxLength = 40
            Me.columnCmre.MaxLength = 40
            Me.columnPvre.MaxLength = 2
            Me.columnCapd.MaxLength = 5
            Me.columnCoco.MaxLength = 5
            Me.columnIndd31.MaxLength = 40
            Me.columnCmre31.MaxLength = 40
            Me.columnPvre31.MaxLength = 2
            Me.columnCapd31.MaxLength = 5
            Me.columnCoco31.MaxLength = 5
            Me.columnInddap.MaxLength = 40
            Me.columnCmreap.MaxLength = 40
            Me.columnPvreap.MaxLength = 2
            Me.columnCapdap.MaxLength = 5
            Me.columnCocoap.MaxLength = 5
            Me.columnIndd31ap.MaxLength = 40
            Me.columnCmre31ap.MaxLength = 40
            Me.columnPvre31ap.MaxLength = 2
            Me.columnCapd31ap.MaxLength = 5
            Me.columnCoco31ap.MaxLength = 5
            Me.columnCmre01as.MaxLength = 40
            Me.columnPvre01as.MaxLength = 2
            Me.columnCoco01as.MaxLength = 5
            Me.columnCmna.MaxLength = 40
            Me.columnPvna.MaxLength = 2
            Me.columnCofi.MaxLength = 16
            Me.columnDoba.MaxLength = 30
            Me.columnFiba.MaxLength = 20
            Me.columnAbib.MaxLength = 5
            Me.columnCabb.MaxLength = 5
            Me.columnNuco.MaxLength = 15
            Me.columnTedi.MaxLength = 15
            Me.columnPvla.MaxLength = 2
            Me.columnCcon.MaxLength = 4
            Me.columnTcon.MaxLength = 1
            Me.columnMipa.MaxLength = 12
            Me.columnCap1.MaxLength = 5
            Me.columnCap2.MaxLength = 5
            Me.columnIvad.MaxLength = 11
            Me.columnMaen.MaxLength = 10
            Me.columnNuff.MaxLength = 15
            Me.columnNazi.MaxLength = 3
            Me.columnEnda.MaxLength = 10
            Me.columnEnal.MaxLength = 10
            Me.columnCFCF.MaxLength = 16
            Me.columnDecf.MaxLength = 40
            Me.columnNicf.MaxLength = 5
            Me.columnDacf.MaxLength = 10
            Me.columnErco.MaxLength = 40
            Me.columnErno.MaxLength = 40
            Me.columnErin.MaxLength = 40
            Me.columnErcr.MaxLength = 40
            Me.columnErpr.MaxLength = 2
            Me.columnErca.MaxLength = 5
            Me.columnErsx.MaxLength = 1
            Me.columnErcn.MaxLength = 40
            Me.columnErpn.MaxLength = 2
            Me.columnErcf.MaxLength = 16
            Me.columnErdn.MaxLength = 10
            Me.columnCita.MaxLength = 3
            Me.columnPcf1.MaxLength = 16
            Me.columnPcf2.MaxLength = 16
            Me.columnPca1.MaxLength = 1
            Me.columnPca2.MaxLength = 1
            Me.columns01.MaxLength = 50
            Me.columns02.MaxLength = 50
            Me.columns03.MaxLength = 50
            Me.columns04.MaxLength = 50
            Me.columns05.MaxLength = 50
            Me.columns06.MaxLength = 50
            Me.columns07.MaxLength = 30
            Me.columns08.MaxLength = 30
            Me.columns09.MaxLength = 30
            Me.columns10.MaxLength = 30
            Me.columns11.MaxLength = 16
            Me.columns12.MaxLength = 16
            Me.columns13.MaxLength = 16
            Me.columns14.MaxLength = 16
            Me.columns15.MaxLength = 16
            Me.columns16.MaxLength = 10
            Me.columns17.MaxLength = 10
            Me.columns18.MaxLength = 10
            Me.columns19.MaxLength = 10
            Me.columns20.MaxLength = 10
            Me.columns21.MaxLength = 5
            Me.columns22.MaxLength = 5
            Me.columns23.MaxLength = 5
            Me.columns24.MaxLength = 5
            Me.columns25.MaxLength = 5
            Me.columns26.MaxLength = 1
            Me.columns27.MaxLength = 1
            Me.columns28.MaxLength = 50
            Me.columns29.MaxLength = 1
            Me.columns30.MaxLength = 1
            Me.columnM1.MaxLength = 1073741823
            Me.columnM2.MaxLength = 1073741823
            Me.columnNuma.MaxLength = 15
            Me.columns31.MaxLength = 16
            Me.columns32.MaxLength = 16
            Me.columns33.MaxLength = 1
            Me.columncono.ReadOnly = true
            Me.columncono.MaxLength = 81
        End Sub
        
    End Class
    
End Class
