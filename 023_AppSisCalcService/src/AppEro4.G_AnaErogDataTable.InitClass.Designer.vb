Option Strict Off
Option Explicit On

Partial Public Class AppEro4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class G_AnaErogDataTable
        Inherits Global.System.Data.TypedTableBase(Of G_AnaErogRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnUtBl = New Global.System.Data.DataColumn("UtBl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtBl)
            Me.columnPiCf = New Global.System.Data.DataColumn("PiCf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPiCf)
            Me.columnRags = New Global.System.Data.DataColumn("Rags", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRags)
            Me.columnDebr = New Global.System.Data.DataColumn("Debr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebr)
            Me.columnRagn = New Global.System.Data.DataColumn("Ragn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRagn)
            Me.columnReno = New Global.System.Data.DataColumn("Reno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReno)
            Me.columnSess = New Global.System.Data.DataColumn("Sess", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSess)
            Me.columnDnas = New Global.System.Data.DataColumn("Dnas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDnas)
            Me.columnCona = New Global.System.Data.DataColumn("Cona", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCona)
            Me.columnPrna = New Global.System.Data.DataColumn("Prna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrna)
            Me.columnNtel = New Global.System.Data.DataColumn("Ntel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNtel)
            Me.columnNfax = New Global.System.Data.DataColumn("Nfax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNfax)
            Me.columnEmai = New Global.System.Data.DataColumn("Emai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmai)
            Me.columnIndi = New Global.System.Data.DataColumn("Indi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndi)
            Me.columnCoap = New Global.System.Data.DataColumn("Coap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoap)
            Me.columnComu = New Global.System.Data.DataColumn("Comu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComu)
            Me.columnProv = New Global.System.Data.DataColumn("Prov", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProv)
            Me.columnIndl = New Global.System.Data.DataColumn("Indl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndl)
            Me.columnCapl = New Global.System.Data.DataColumn("Capl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapl)
            Me.columnComl = New Global.System.Data.DataColumn("Coml", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComl)
            Me.columnProl = New Global.System.Data.DataColumn("Prol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProl)
            Me.columnIndf = New Global.System.Data.DataColumn("Indf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndf)
            Me.columnCapf = New Global.System.Data.DataColumn("Capf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapf)
            Me.columnComf = New Global.System.Data.DataColumn("Comf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComf)
            Me.columnProf = New Global.System.Data.DataColumn("Prof", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProf)
            Me.columnCofr = New Global.System.Data.DataColumn("Cofr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCofr)
            Me.columnCclr = New Global.System.Data.DataColumn("Cclr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCclr)
            Me.columnColr = New Global.System.Data.DataColumn("Colr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColr)
            Me.columnNolr = New Global.System.Data.DataColumn("Nolr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNolr)
            Me.columnSelr = New Global.System.Data.DataColumn("Selr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelr)
            Me.columnDnlr = New Global.System.Data.DataColumn("Dnlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDnlr)
            Me.columnCnlr = New Global.System.Data.DataColumn("Cnlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCnlr)
            Me.columnPnlr = New Global.System.Data.DataColumn("Pnlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPnlr)
            Me.columnInlr = New Global.System.Data.DataColumn("Inlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInlr)
            Me.columnCrlr = New Global.System.Data.DataColumn("Crlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrlr)
            Me.columnCplr = New Global.System.Data.DataColumn("Cplr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCplr)
            Me.columnPrlr = New Global.System.Data.DataColumn("Prlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrlr)
            Me.columnTelr = New Global.System.Data.DataColumn("Telr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelr)
            Me.columnNagi = New Global.System.Data.DataColumn("Nagi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNagi)
            Me.columnTiat = New Global.System.Data.DataColumn("Tiat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTiat)
            Me.columnMain = New Global.System.Data.DataColumn("Main", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMain)
            Me.columnCsc1 = New Global.System.Data.DataColumn("Csc1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsc1)
            Me.columnCoau = New Global.System.Data.DataColumn("Coau", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoau)
            Me.columnDmqi = New Global.System.Data.DataColumn("Dmqi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDmqi)
            Me.columnSein = New Global.System.Data.DataColumn("Sein", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSein)
            Me.columnCsap = New Global.System.Data.DataColumn("Csap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsap)
            Me.columnCois = New Global.System.Data.DataColumn("Cois", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCois)
            Me.columnStdm = New Global.System.Data.DataColumn("Stdm", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStdm)
            Me.columnFila = New Global.System.Data.DataColumn("Fila", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFila)
            Me.columnCsin = New Global.System.Data.DataColumn("Csin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsin)
            Me.columnMail = New Global.System.Data.DataColumn("Mail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMail)
            Me.columnPiva = New Global.System.Data.DataColumn("Piva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPiva)
            Me.columnDces = New Global.System.Data.DataColumn("Dces", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDces)
            Me.columnRara = New Global.System.Data.DataColumn("Rara", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRara)
            Me.columnRcts = New Global.System.Data.DataColumn("Rcts", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRcts)
            Me.columnScoi = New Global.System.Data.DataColumn("Scoi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScoi)
            Me.columnBoll = New Global.System.Data.DataColumn("Boll", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoll)
            Me.columnCt15 = New Global.System.Data.DataColumn("Ct15", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCt15)
            Me.columnCrim = New Global.System.Data.DataColumn("Crim", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrim)
            Me.columnInas = New Global.System.Data.DataColumn("Inas", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInas)
            Me.columnIacc = New Global.System.Data.DataColumn("Iacc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIacc)
            Me.columnIacp = New Global.System.Data.DataColumn("Iacp", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIacp)
            Me.columnMaen = New Global.System.Data.DataColumn("Maen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaen)
            Me.columnCaim = New Global.System.Data.DataColumn("Caim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaim)
            Me.columnFoso = New Global.System.Data.DataColumn("Foso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFoso)
            Me.columnCsen = New Global.System.Data.DataColumn("Csen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsen)
            Me.columnNudi = New Global.System.Data.DataColumn("Nudi", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNudi)
            Me.columnCDP1 = New Global.System.Data.DataColumn("CDP1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP1)
            Me.columnCDP2 = New Global.System.Data.DataColumn("CDP2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP2)
            Me.columnCDP3 = New Global.System.Data.DataColumn("CDP3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP3)
            Me.columnCDP4 = New Global.System.Data.DataColumn("CDP4", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP4)
            Me.columnCDP5 = New Global.System.Data.DataColumn("CDP5", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP5)
            Me.columnCDP6 = New Global.System.Data.DataColumn("CDP6", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP6)
            Me.columnCDP7 = New Global.System.Data.DataColumn("CDP7", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP7)
            Me.columnCDP8 = New Global.System.Data.DataColumn("CDP8", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP8)
            Me.columnCDP9 = New Global.System.Data.DataColumn("CDP9", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP9)
            Me.columnCDP10 = New Global.System.Data.DataColumn("CDP10", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP10)
            Me.columnCDP11 = New Global.System.Data.DataColumn("CDP11", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP11)
            Me.columnCDP12 = New Global.System.Data.DataColumn("CDP12", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP12)
            Me.columnCDP13 = New Global.System.Data.DataColumn("CDP13", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP13)
            Me.columnCDP14 = New Global.System.Data.DataColumn("CDP14", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP14)
            Me.columnCDP15 = New Global.System.Data.DataColumn("CDP15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP15)
            Me.columnCDP16 = New Global.System.Data.DataColumn("CDP16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP16)
            Me.columnCDP17 = New Global.System.Data.DataColumn("CDP17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP17)
            Me.columnFiel = New Global.System.Data.DataColumn("Fiel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFiel)
            Me.columnCfsi = New Global.System.Data.DataColumn("Cfsi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCfsi)
            Me.columnVasl = New Global.System.Data.DataColumn("Vasl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVasl)
            Me.columnAtti = New Global.System.Data.DataColumn("Atti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAtti)
            Me.columnStat = New Global.System.Data.DataColumn("Stat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStat)
            Me.columnCong = New Global.System.Data.DataColumn("Cong", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCong)
            Me.columnSitu = New Global.System.Data.DataColumn("Situ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSitu)
            Me.columnCrut = New Global.System.Data.DataColumn("Crut", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrut)
            Me.columnImcr = New Global.System.Data.DataColumn("Imcr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImcr)
            Me.columnExpr = New Global.System.Data.DataColumn("Expr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr)
            Me.columnM7701 = New Global.System.Data.DataColumn("M7701", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM7701)
            Me.columnM7702 = New Global.System.Data.DataColumn("M7702", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM7702)
            Me.columnCfit = New Global.System.Data.DataColumn("Cfit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCfit)
            Me.columnNiac = New Global.System.Data.DataColumn("Niac", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNiac)
            Me.columnNupr = New Global.System.Data.DataColumn("Nupr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNupr)
            Me.columnDapr = New Global.System.Data.DataColumn("Dapr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDapr)
            Me.columnAtqc = New Global.System.Data.DataColumn("Atqc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAtqc)
            Me.columnCfir = New Global.System.Data.DataColumn("Cfir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCfir)
            Me.columnChac = New Global.System.Data.DataColumn("Chac", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChac)
            Me.columnChpe = New Global.System.Data.DataColumn("Chpe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChpe)
            Me.columnFpda = New Global.System.Data.DataColumn("Fpda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFpda)
            Me.columnFpal = New Global.System.Data.DataColumn("Fpal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFpal)
            Me.columnRida = New Global.System.Data.DataColumn("Rida", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRida)
            Me.columnRial = New Global.System.Data.DataColumn("Rial", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRial)
            Me.columnNout = New Global.System.Data.DataColumn("Nout", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNout)
            Me.columnFlse = New Global.System.Data.DataColumn("Flse", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlse)
            Me.columnEuro = New Global.System.Data.DataColumn("Euro", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEuro)
            Me.columnInpd = New Global.System.Data.DataColumn("Inpd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInpd)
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
            Me.columns31 = New Global.System.Data.DataColumn("s31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns31)
            Me.columns32 = New Global.System.Data.DataColumn("s32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns32)
            Me.columns33 = New Global.System.Data.DataColumn("s33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns33)
            Me.columns34 = New Global.System.Data.DataColumn("s34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns34)
            Me.columns35 = New Global.System.Data.DataColumn("s35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns35)
            Me.columns36 = New Global.System.Data.DataColumn("s36", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns36)
            Me.columns37 = New Global.System.Data.DataColumn("s37", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns37)
            Me.columns38 = New Global.System.Data.DataColumn("s38", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns38)
            Me.columns39 = New Global.System.Data.DataColumn("s39", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns39)
            Me.columns40 = New Global.System.Data.DataColumn("s40", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns40)
            Me.columns41 = New Global.System.Data.DataColumn("s41", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns41)
            Me.columns42 = New Global.System.Data.DataColumn("s42", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns42)
            Me.columns43 = New Global.System.Data.DataColumn("s43", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns43)
            Me.columns44 = New Global.System.Data.DataColumn("s44", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns44)
            Me.columns45 = New Global.System.Data.DataColumn("s45", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns45)
            Me.columns46 = New Global.System.Data.DataColumn("s46", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns46)
            Me.columns47 = New Global.System.Data.DataColumn("s47", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns47)
            Me.columns48 = New Global.System.Data.DataColumn("s48", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns48)
            Me.columns49 = New Global.System.Data.DataColumn("s49", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns49)
            Me.columns50 = New Global.System.Data.DataColumn("s50", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns50)
            Me.columns51 = New Global.System.Data.DataColumn("s51", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns51)
            Me.columns52 = New Global.System.Data.DataColumn("s52", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns52)
            Me.columns53 = New Global.System.Data.DataColumn("s53", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns53)
            Me.columns54 = New Global.System.Data.DataColumn("s54", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns54)
            Me.columns55 = New Global.System.Data.DataColumn("s55", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns55)
            Me.columns56 = New Global.System.Data.DataColumn("s56", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns56)
            Me.columns57 = New Global.System.Data.DataColumn("s57", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns57)
            Me.columns58 = New Global.System.Data.DataColumn("s58", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns58)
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
            Me.columnn01 = New Global.System.Data.DataColumn("n01", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn01)
            Me.columnn02 = New Global.System.Data.DataColumn("n02", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn02)
            Me.columnn03 = New Global.System.Data.DataColumn("n03", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn03)
            Me.columnn04 = New Global.System.Data.DataColumn("n04", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn04)
            Me.columnn05 = New Global.System.Data.DataColumn("n05", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn05)
            Me.columnn06 = New Global.System.Data.DataColumn("n06", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn06)
            Me.columnn07 = New Global.System.Data.DataColumn("n07", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn07)
            Me.columnn08 = New Global.System.Data.DataColumn("n08", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn08)
            Me.columnn09 = New Global.System.Data.DataColumn("n09", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn09)
            Me.columnn10 = New Global.System.Data.DataColumn("n10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn10)
            Me.columnn11 = New Global.System.Data.DataColumn("n11", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn11)
            Me.columnn12 = New Global.System.Data.DataColumn("n12", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn12)
            Me.columnn13 = New Global.System.Data.DataColumn("n13", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn13)
            Me.columnn14 = New Global.System.Data.DataColumn("n14", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn14)
            Me.columnn15 = New Global.System.Data.DataColumn("n15", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn15)
            Me.columnn16 = New Global.System.Data.DataColumn("n16", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn16)
            Me.columnn17 = New Global.System.Data.DataColumn("n17", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn17)
            Me.columnn18 = New Global.System.Data.DataColumn("n18", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn18)
            Me.columnn19 = New Global.System.Data.DataColumn("n19", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn19)
            Me.columnn20 = New Global.System.Data.DataColumn("n20", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn20)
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
            Me.columnO6 = New Global.System.Data.DataColumn("O6", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO6)
            Me.columnO7 = New Global.System.Data.DataColumn("O7", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO7)
            Me.columnO8 = New Global.System.Data.DataColumn("O8", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO8)
            Me.columnO9 = New Global.System.Data.DataColumn("O9", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO9)
            Me.columnO10 = New Global.System.Data.DataColumn("O10", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO10)
            Me.columnBoll1 = New Global.System.Data.DataColumn("Boll1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoll1)
            Me.columnP01 = New Global.System.Data.DataColumn("P01", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP01)
            Me.columnP02 = New Global.System.Data.DataColumn("P02", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP02)
            Me.columnP03 = New Global.System.Data.DataColumn("P03", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP03)
            Me.columnP04 = New Global.System.Data.DataColumn("P04", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP04)
            Me.columnP05 = New Global.System.Data.DataColumn("P05", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP05)
            Me.columnP06 = New Global.System.Data.DataColumn("P06", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP06)
            Me.columnP07 = New Global.System.Data.DataColumn("P07", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP07)
            Me.columnP08 = New Global.System.Data.DataColumn("P08", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP08)
            Me.columnP09 = New Global.System.Data.DataColumn("P09", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP09)
            Me.columnP10 = New Global.System.Data.DataColumn("P10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP10)
            Me.columnCods = New Global.System.Data.DataColumn("Cods", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCods)
            Me.columnAtfr = New Global.System.Data.DataColumn("Atfr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAtfr)
            Me.columnRieu = New Global.System.Data.DataColumn("Rieu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRieu)
            Me.columnTidi = New Global.System.Data.DataColumn("Tidi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTidi)
            Me.columnFipc = New Global.System.Data.DataColumn("Fipc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFipc)
            Me.columnFidi = New Global.System.Data.DataColumn("Fidi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFidi)
            Me.columnItdc = New Global.System.Data.DataColumn("Itdc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItdc)
            Me.columnItds = New Global.System.Data.DataColumn("Itds", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItds)
            Me.columnRqtc = New Global.System.Data.DataColumn("Rqtc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRqtc)
            Me.columnVadf = New Global.System.Data.DataColumn("Vadf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVadf)
            Me.columns59 = New Global.System.Data.DataColumn("s59", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns59)
            Me.columns60 = New Global.System.Data.DataColumn("s60", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns60)
            Me.columns61 = New Global.System.Data.DataColumn("s61", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns61)
            Me.columns62 = New Global.System.Data.DataColumn("s62", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns62)
            Me.columns63 = New Global.System.Data.DataColumn("s63", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns63)
            Me.columns64 = New Global.System.Data.DataColumn("s64", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns64)
            Me.columns65 = New Global.System.Data.DataColumn("s65", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns65)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.columnO11 = New Global.System.Data.DataColumn("O11", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO11)
            Me.columnsfsr = New Global.System.Data.DataColumn("sfsr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsfsr)
            Me.columnn21 = New Global.System.Data.DataColumn("n21", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn21)
            Me.columnPEC = New Global.System.Data.DataColumn("PEC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPEC)
            Me.columnemai1 = New Global.System.Data.DataColumn("emai1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemai1)
            Me.columnO12 = New Global.System.Data.DataColumn("O12", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO12)
            Me.columnO13 = New Global.System.Data.DataColumn("O13", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO13)
            Me.columnSCEspanso = New Global.System.Data.DataColumn("SCEspanso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSCEspanso)
            Me.columns66 = New Global.System.Data.DataColumn("s66", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns66)
            Me.columnO14 = New Global.System.Data.DataColumn("O14", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO14)
            Me.columnCDP18 = New Global.System.Data.DataColumn("CDP18", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDP18)
            Me.columns67 = New Global.System.Data.DataColumn("s67", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns67)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodErogante}, true))
            Me.columnCodErogante.AllowDBNull = false
            Me.columnCodErogante.Unique = true
            Me.columnUtBl.MaxLength = 20
            Me.columnPiCf.MaxLength = 16
            Me.columnRags.MaxLength = 100
            Me.columnDebr.MaxLength = 20
            Me.columnRagn.MaxLength = 30
            Me.columnReno.MaxLength = 30
            Me.columnSess.MaxLength = 1
            Me.columnDnas.MaxLength = 10
            Me.columnCona.MaxLength = 40
            Me.columnPrna.MaxLength = 2
            Me.columnNtel.MaxLength = 20
            Me.columnNfax.MaxLength = 20
            Me.columnEmai.MaxLength = 50
            Me.columnIndi.MaxLength = 40
            Me.columnCoap.MaxLength = 5
            Me.columnComu.MaxLength = 40
            Me.columnProv.MaxLength = 2
            Me.columnIndl.MaxLength = 40
            Me.columnCapl.MaxLength = 5
            Me.columnComl.MaxLength = 40
            Me.columnProl.MaxLength = 2
            Me.columnIndf.MaxLength = 40
            Me.columnCapf.MaxLength = 5
            Me.columnComf.MaxLength = 40
            Me.columnProf.MaxLength = 2
            Me.columnCofr.MaxLength = 16
            Me.columnCclr.MaxLength = 2
            Me.columnColr.MaxLength = 30
            Me.columnNolr.MaxLength = 30
            Me.columnSelr.MaxLength = 1
            Me.columnDnlr.MaxLength = 10
            Me.columnCnlr.MaxLength = 40
            Me.columnPnlr.MaxLength = 2
            Me.columnInlr.MaxLength = 40
            Me.columnCrlr.MaxLength = 40
            Me.columnCplr.MaxLength = 5
            Me.columnPrlr.MaxLength = 2
            Me.columnTelr.MaxLength = 20
            Me.columnNagi.MaxLength = 10
            Me.columnTiat.MaxLength = 50
            Me.columnMain.MaxLength = 13
            Me.columnCsc1.MaxLength = 5
            Me.columnCoau.MaxLength = 16
            Me.columnSein.MaxLength = 30
            Me.columnCsap.MaxLength = 4
            Me.columnCois.MaxLength = 10
            Me.columnFila.MaxLength = 50
            Me.columnCsin.MaxLength = 7
            Me.columnMail.MaxLength = 15
            Me.columnPiva.MaxLength = 50
            Me.columnDces.MaxLength = 10
            Me.columnRcts.MaxLength = 1
            Me.columnBoll.MaxLength = 255
            Me.columnMaen.MaxLength = 15
            Me.columnCaim.MaxLength = 3
            Me.columnFoso.MaxLength = 10
            Me.columnCsen.MaxLength = 5
            Me.columnCDP15.MaxLength = 50
            Me.columnCDP16.MaxLength = 50
            Me.columnCDP17.MaxLength = 50
            Me.columnFiel.MaxLength = 60
            Me.columnCfsi.MaxLength = 16
            Me.columnVasl.MaxLength = 10
            Me.columnAtti.MaxLength = 10
            Me.columnStat.MaxLength = 1
            Me.columnCong.MaxLength = 2
            Me.columnSitu.MaxLength = 1
            Me.columnExpr.MaxLength = 23
            Me.columnCfit.MaxLength = 16
            Me.columnNiac.MaxLength = 10
            Me.columnNupr.MaxLength = 11
            Me.columnDapr.MaxLength = 10
            Me.columnAtqc.MaxLength = 1
            Me.columnCfir.MaxLength = 16
            Me.columnChac.MaxLength = 5
            Me.columnChpe.MaxLength = 255
            Me.columnInpd.MaxLength = 10
            Me.columns01.MaxLength = 50
            Me.columns02.MaxLength = 50
            Me.columns03.MaxLength = 50
            Me.columns04.MaxLength = 50
            Me.columns05.MaxLength = 30
            Me.columns06.MaxLength = 30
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
            Me.columns19.MaxLength = 15
            Me.columns20.MaxLength = 10
            Me.columns21.MaxLength = 5
            Me.columns22.MaxLength = 5
            Me.columns23.MaxLength = 5
            Me.columns24.MaxLength = 5
            Me.columns25.MaxLength = 5
            Me.columns26.MaxLength = 1
            Me.columns27.MaxLength = 1
            Me.columns28.MaxLength = 1
            Me.columns29.MaxLength = 1
            Me.columns30.MaxLength = 1
            Me.columns31.MaxLength = 5
            Me.columns32.MaxLength = 5
            Me.columns33.MaxLength = 50
            Me.columns34.MaxLength = 50
            Me.columns35.MaxLength = 50
            Me.columns36.MaxLength = 50
            Me.columns37.MaxLength = 50
            Me.columns38.MaxLength = 50
            Me.columns39.MaxLength = 50
            Me.columns40.MaxLength = 50
            Me.columns41.MaxLength = 50
            Me.columns42.MaxLength = 50
            Me.columns43.MaxLength = 50
            Me.columns44.MaxLength = 50
            Me.columns45.MaxLength = 50
            Me.columns46.MaxLength = 50
            Me.columns47.MaxLength = 50
            Me.columns48.MaxLength = 50
            Me.columns49.MaxLength = 50
            Me.columns50.MaxLength = 50
            Me.columns51.MaxLength = 50
            Me.columns52.MaxLength = 50
            Me.columns53.MaxLength = 50
            Me.columns54.MaxLength = 50
            Me.columns55.MaxLength = 50
            Me.columns56.MaxLength = 50
            Me.columns57.MaxLength = 50
            Me.columns58.MaxLength = 50
            Me.columnBoll1.MaxLength = 255
            Me.columnP01.MaxLength = 255
            Me.columnP02.MaxLength = 255
            Me.columnP03.MaxLength = 255
            Me.columnP04.MaxLength = 255
            Me.columnP05.MaxLength = 255
            Me.columnP06.MaxLength = 255
            Me.columnP07.MaxLength = 255
            Me.columnP08.MaxLength = 255
            Me.columnP09.MaxLength = 255
            Me.columnP10.MaxLength = 255
            Me.columnCods.MaxLength = 10
            Me.columnVadf.MaxLength = 50
            Me.columns59.MaxLength = 50
            Me.columns60.MaxLength = 50
            Me.columns61.MaxLength = 50
            Me.columns62.MaxLength = 50
            Me.columns63.MaxLength = 50
            Me.columns64.MaxLength = 50
            Me.columns65.MaxLength = 50
            Me.columnPEC.MaxLength = 50
            Me.columnemai1.MaxLength = 50
            Me.columns66.MaxLength = 50
            Me.columns67.MaxLength = 50
        End Sub
        
    End Class
    
End Class
