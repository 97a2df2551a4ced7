Partial Public Class AppGen
    Inherits Global.System.Data.DataSet
    
    Partial Public Class W_TmpStampaDataTable
        Inherits Global.System.Data.TypedTableBase(Of W_TmpStampaRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDUtente = New Global.System.Data.DataColumn("IDUtente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDUtente)
            Me.columnIDRiga = New Global.System.Data.DataColumn("IDRiga", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDRiga)
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnCodDipendente = New Global.System.Data.DataColumn("CodDipendente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDipendente)
            Me.columnPagina = New Global.System.Data.DataColumn("Pagina", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagina)
            Me.columnModello = New Global.System.Data.DataColumn("Modello", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModello)
            Me.columnQuadro = New Global.System.Data.DataColumn("Quadro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuadro)
            Me.columnLivello1 = New Global.System.Data.DataColumn("Livello1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLivello1)
            Me.columnLivello2 = New Global.System.Data.DataColumn("Livello2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLivello2)
            Me.columnLivello3 = New Global.System.Data.DataColumn("Livello3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLivello3)
            Me.columnTipoOrdinamento = New Global.System.Data.DataColumn("TipoOrdinamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoOrdinamento)
            Me.columnOrdinamento = New Global.System.Data.DataColumn("Ordinamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdinamento)
            Me.columnTMP001 = New Global.System.Data.DataColumn("TMP001", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP001)
            Me.columnTMP002 = New Global.System.Data.DataColumn("TMP002", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP002)
            Me.columnTMP003 = New Global.System.Data.DataColumn("TMP003", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP003)
            Me.columnTMP004 = New Global.System.Data.DataColumn("TMP004", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP004)
            Me.columnTMP005 = New Global.System.Data.DataColumn("TMP005", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP005)
            Me.columnTMP006 = New Global.System.Data.DataColumn("TMP006", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP006)
            Me.columnTMP007 = New Global.System.Data.DataColumn("TMP007", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP007)
            Me.columnTMP008 = New Global.System.Data.DataColumn("TMP008", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP008)
            Me.columnTMP009 = New Global.System.Data.DataColumn("TMP009", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP009)
            Me.columnTMP010 = New Global.System.Data.DataColumn("TMP010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP010)
            Me.columnTMP011 = New Global.System.Data.DataColumn("TMP011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP011)
            Me.columnTMP012 = New Global.System.Data.DataColumn("TMP012", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP012)
            Me.columnTMP013 = New Global.System.Data.DataColumn("TMP013", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP013)
            Me.columnTMP014 = New Global.System.Data.DataColumn("TMP014", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP014)
            Me.columnTMP015 = New Global.System.Data.DataColumn("TMP015", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP015)
            Me.columnTMP016 = New Global.System.Data.DataColumn("TMP016", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP016)
            Me.columnTMP017 = New Global.System.Data.DataColumn("TMP017", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP017)
            Me.columnTMP018 = New Global.System.Data.DataColumn("TMP018", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP018)
            Me.columnTMP019 = New Global.System.Data.DataColumn("TMP019", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP019)
            Me.columnTMP020 = New Global.System.Data.DataColumn("TMP020", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP020)
            Me.columnTMP021 = New Global.System.Data.DataColumn("TMP021", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP021)
            Me.columnTMP022 = New Global.System.Data.DataColumn("TMP022", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP022)
            Me.columnTMP023 = New Global.System.Data.DataColumn("TMP023", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP023)
            Me.columnTMP024 = New Global.System.Data.DataColumn("TMP024", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP024)
            Me.columnTMP025 = New Global.System.Data.DataColumn("TMP025", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP025)
            Me.columnTMP026 = New Global.System.Data.DataColumn("TMP026", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP026)
            Me.columnTMP027 = New Global.System.Data.DataColumn("TMP027", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP027)
            Me.columnTMP028 = New Global.System.Data.DataColumn("TMP028", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP028)
            Me.columnTMP029 = New Global.System.Data.DataColumn("TMP029", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP029)
            Me.columnTMP030 = New Global.System.Data.DataColumn("TMP030", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP030)
            Me.columnTMP031 = New Global.System.Data.DataColumn("TMP031", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP031)
            Me.columnTMP032 = New Global.System.Data.DataColumn("TMP032", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP032)
            Me.columnTMP033 = New Global.System.Data.DataColumn("TMP033", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP033)
            Me.columnTMP034 = New Global.System.Data.DataColumn("TMP034", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP034)
            Me.columnTMP035 = New Global.System.Data.DataColumn("TMP035", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP035)
            Me.columnTMP036 = New Global.System.Data.DataColumn("TMP036", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP036)
            Me.columnTMP037 = New Global.System.Data.DataColumn("TMP037", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP037)
            Me.columnTMP038 = New Global.System.Data.DataColumn("TMP038", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP038)
            Me.columnTMP039 = New Global.System.Data.DataColumn("TMP039", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP039)
            Me.columnTMP040 = New Global.System.Data.DataColumn("TMP040", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP040)
            Me.columnTMP041 = New Global.System.Data.DataColumn("TMP041", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP041)
            Me.columnTMP042 = New Global.System.Data.DataColumn("TMP042", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP042)
            Me.columnTMP043 = New Global.System.Data.DataColumn("TMP043", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP043)
            Me.columnTMP044 = New Global.System.Data.DataColumn("TMP044", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP044)
            Me.columnTMP045 = New Global.System.Data.DataColumn("TMP045", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP045)
            Me.columnTMP046 = New Global.System.Data.DataColumn("TMP046", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP046)
            Me.columnTMP047 = New Global.System.Data.DataColumn("TMP047", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP047)
            Me.columnTMP048 = New Global.System.Data.DataColumn("TMP048", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP048)
            Me.columnTMP049 = New Global.System.Data.DataColumn("TMP049", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP049)
            Me.columnTMP050 = New Global.System.Data.DataColumn("TMP050", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP050)
            Me.columnTMP051 = New Global.System.Data.DataColumn("TMP051", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP051)
            Me.columnTMP052 = New Global.System.Data.DataColumn("TMP052", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP052)
            Me.columnTMP053 = New Global.System.Data.DataColumn("TMP053", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP053)
            Me.columnTMP054 = New Global.System.Data.DataColumn("TMP054", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP054)
            Me.columnTMP055 = New Global.System.Data.DataColumn("TMP055", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP055)
            Me.columnTMP056 = New Global.System.Data.DataColumn("TMP056", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP056)
            Me.columnTMP057 = New Global.System.Data.DataColumn("TMP057", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP057)
            Me.columnTMP058 = New Global.System.Data.DataColumn("TMP058", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP058)
            Me.columnTMP059 = New Global.System.Data.DataColumn("TMP059", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP059)
            Me.columnTMP060 = New Global.System.Data.DataColumn("TMP060", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP060)
            Me.columnTMP061 = New Global.System.Data.DataColumn("TMP061", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP061)
            Me.columnTMP062 = New Global.System.Data.DataColumn("TMP062", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP062)
            Me.columnTMP063 = New Global.System.Data.DataColumn("TMP063", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP063)
            Me.columnTMP064 = New Global.System.Data.DataColumn("TMP064", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP064)
            Me.columnTMP065 = New Global.System.Data.DataColumn("TMP065", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP065)
            Me.columnTMP066 = New Global.System.Data.DataColumn("TMP066", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP066)
            Me.columnTMP067 = New Global.System.Data.DataColumn("TMP067", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP067)
            Me.columnTMP068 = New Global.System.Data.DataColumn("TMP068", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP068)
            Me.columnTMP069 = New Global.System.Data.DataColumn("TMP069", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP069)
            Me.columnTMP070 = New Global.System.Data.DataColumn("TMP070", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP070)
            Me.columnTMP071 = New Global.System.Data.DataColumn("TMP071", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP071)
            Me.columnTMP072 = New Global.System.Data.DataColumn("TMP072", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP072)
            Me.columnTMP073 = New Global.System.Data.DataColumn("TMP073", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP073)
            Me.columnTMP074 = New Global.System.Data.DataColumn("TMP074", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP074)
            Me.columnTMP075 = New Global.System.Data.DataColumn("TMP075", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP075)
            Me.columnTMP076 = New Global.System.Data.DataColumn("TMP076", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP076)
            Me.columnTMP077 = New Global.System.Data.DataColumn("TMP077", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP077)
            Me.columnTMP078 = New Global.System.Data.DataColumn("TMP078", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP078)
            Me.columnTMP079 = New Global.System.Data.DataColumn("TMP079", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP079)
            Me.columnTMP080 = New Global.System.Data.DataColumn("TMP080", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP080)
            Me.columnTMP081 = New Global.System.Data.DataColumn("TMP081", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP081)
            Me.columnTMP082 = New Global.System.Data.DataColumn("TMP082", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP082)
            Me.columnTMP083 = New Global.System.Data.DataColumn("TMP083", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP083)
            Me.columnTMP084 = New Global.System.Data.DataColumn("TMP084", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP084)
            Me.columnTMP085 = New Global.System.Data.DataColumn("TMP085", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP085)
            Me.columnTMP086 = New Global.System.Data.DataColumn("TMP086", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP086)
            Me.columnTMP087 = New Global.System.Data.DataColumn("TMP087", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP087)
            Me.columnTMP088 = New Global.System.Data.DataColumn("TMP088", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP088)
            Me.columnTMP089 = New Global.System.Data.DataColumn("TMP089", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP089)
            Me.columnTMP090 = New Global.System.Data.DataColumn("TMP090", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP090)
            Me.columnTMP091 = New Global.System.Data.DataColumn("TMP091", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP091)
            Me.columnTMP092 = New Global.System.Data.DataColumn("TMP092", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP092)
            Me.columnTMP093 = New Global.System.Data.DataColumn("TMP093", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP093)
            Me.columnTMP094 = New Global.System.Data.DataColumn("TMP094", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP094)
            Me.columnTMP095 = New Global.System.Data.DataColumn("TMP095", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP095)
            Me.columnTMP096 = New Global.System.Data.DataColumn("TMP096", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP096)
            Me.columnTMP097 = New Global.System.Data.DataColumn("TMP097", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP097)
            Me.columnTMP098 = New Global.System.Data.DataColumn("TMP098", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP098)
            Me.columnTMP099 = New Global.System.Data.DataColumn("TMP099", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP099)
            Me.columnTMP100 = New Global.System.Data.DataColumn("TMP100", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP100)
            Me.columnTMP101 = New Global.System.Data.DataColumn("TMP101", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP101)
            Me.columnTMP102 = New Global.System.Data.DataColumn("TMP102", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP102)
            Me.columnTMP103 = New Global.System.Data.DataColumn("TMP103", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP103)
            Me.columnTMP104 = New Global.System.Data.DataColumn("TMP104", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP104)
            Me.columnTMP105 = New Global.System.Data.DataColumn("TMP105", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP105)
            Me.columnTMP106 = New Global.System.Data.DataColumn("TMP106", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP106)
            Me.columnTMP107 = New Global.System.Data.DataColumn("TMP107", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP107)
            Me.columnTMP108 = New Global.System.Data.DataColumn("TMP108", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP108)
            Me.columnTMP109 = New Global.System.Data.DataColumn("TMP109", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP109)
            Me.columnTMP110 = New Global.System.Data.DataColumn("TMP110", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP110)
            Me.columnTMP111 = New Global.System.Data.DataColumn("TMP111", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP111)
            Me.columnTMP112 = New Global.System.Data.DataColumn("TMP112", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP112)
            Me.columnTMP113 = New Global.System.Data.DataColumn("TMP113", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP113)
            Me.columnTMP114 = New Global.System.Data.DataColumn("TMP114", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP114)
            Me.columnTMP115 = New Global.System.Data.DataColumn("TMP115", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP115)
            Me.columnTMP116 = New Global.System.Data.DataColumn("TMP116", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP116)
            Me.columnTMP117 = New Global.System.Data.DataColumn("TMP117", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP117)
            Me.columnTMP118 = New Global.System.Data.DataColumn("TMP118", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP118)
            Me.columnTMP119 = New Global.System.Data.DataColumn("TMP119", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP119)
            Me.columnTMP120 = New Global.System.Data.DataColumn("TMP120", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP120)
            Me.columnTMP121 = New Global.System.Data.DataColumn("TMP121", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP121)
            Me.columnTMP122 = New Global.System.Data.DataColumn("TMP122", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP122)
            Me.columnTMP123 = New Global.System.Data.DataColumn("TMP123", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP123)
            Me.columnTMP124 = New Global.System.Data.DataColumn("TMP124", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP124)
            Me.columnTMP125 = New Global.System.Data.DataColumn("TMP125", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP125)
            Me.columnTMP126 = New Global.System.Data.DataColumn("TMP126", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP126)
            Me.columnTMP127 = New Global.System.Data.DataColumn("TMP127", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP127)
            Me.columnTMP128 = New Global.System.Data.DataColumn("TMP128", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP128)
            Me.columnTMP129 = New Global.System.Data.DataColumn("TMP129", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP129)
            Me.columnTMP130 = New Global.System.Data.DataColumn("TMP130", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP130)
            Me.columnTMP131 = New Global.System.Data.DataColumn("TMP131", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP131)
            Me.columnTMP132 = New Global.System.Data.DataColumn("TMP132", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP132)
            Me.columnTMP133 = New Global.System.Data.DataColumn("TMP133", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP133)
            Me.columnTMP134 = New Global.System.Data.DataColumn("TMP134", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP134)
            Me.columnTMP135 = New Global.System.Data.DataColumn("TMP135", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP135)
            Me.columnTMP136 = New Global.System.Data.DataColumn("TMP136", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP136)
            Me.columnTMP137 = New Global.System.Data.DataColumn("TMP137", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP137)
            Me.columnTMP138 = New Global.System.Data.DataColumn("TMP138", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP138)
            Me.columnTMP139 = New Global.System.Data.DataColumn("TMP139", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP139)
            Me.columnTMP140 = New Global.System.Data.DataColumn("TMP140", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP140)
            Me.columnTMP141 = New Global.System.Data.DataColumn("TMP141", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP141)
            Me.columnTMP142 = New Global.System.Data.DataColumn("TMP142", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP142)
            Me.columnTMP143 = New Global.System.Data.DataColumn("TMP143", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP143)
            Me.columnTMP144 = New Global.System.Data.DataColumn("TMP144", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP144)
            Me.columnTMP145 = New Global.System.Data.DataColumn("TMP145", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP145)
            Me.columnTMP146 = New Global.System.Data.DataColumn("TMP146", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP146)
            Me.columnTMP147 = New Global.System.Data.DataColumn("TMP147", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP147)
            Me.columnTMP148 = New Global.System.Data.DataColumn("TMP148", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP148)
            Me.columnTMP149 = New Global.System.Data.DataColumn("TMP149", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP149)
            Me.columnTMP150 = New Global.System.Data.DataColumn("TMP150", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP150)
            Me.columnTMP151 = New Global.System.Data.DataColumn("TMP151", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP151)
            Me.columnTMP152 = New Global.System.Data.DataColumn("TMP152", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP152)
            Me.columnTMP153 = New Global.System.Data.DataColumn("TMP153", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP153)
            Me.columnTMP154 = New Global.System.Data.DataColumn("TMP154", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP154)
            Me.columnTMP155 = New Global.System.Data.DataColumn("TMP155", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP155)
            Me.columnTMP156 = New Global.System.Data.DataColumn("TMP156", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP156)
            Me.columnTMP157 = New Global.System.Data.DataColumn("TMP157", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP157)
            Me.columnTMP158 = New Global.System.Data.DataColumn("TMP158", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP158)
            Me.columnTMP159 = New Global.System.Data.DataColumn("TMP159", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP159)
            Me.columnTMP160 = New Global.System.Data.DataColumn("TMP160", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP160)
            Me.columnTMP161 = New Global.System.Data.DataColumn("TMP161", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP161)
            Me.columnTMP162 = New Global.System.Data.DataColumn("TMP162", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP162)
            Me.columnTMP163 = New Global.System.Data.DataColumn("TMP163", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP163)
            Me.columnTMP164 = New Global.System.Data.DataColumn("TMP164", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP164)
            Me.columnTMP165 = New Global.System.Data.DataColumn("TMP165", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP165)
            Me.columnTMP166 = New Global.System.Data.DataColumn("TMP166", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP166)
            Me.columnTMP167 = New Global.System.Data.DataColumn("TMP167", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP167)
            Me.columnTMP168 = New Global.System.Data.DataColumn("TMP168", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP168)
            Me.columnTMP169 = New Global.System.Data.DataColumn("TMP169", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP169)
            Me.columnTMP170 = New Global.System.Data.DataColumn("TMP170", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP170)
            Me.columnTMP171 = New Global.System.Data.DataColumn("TMP171", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP171)
            Me.columnTMP172 = New Global.System.Data.DataColumn("TMP172", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP172)
            Me.columnTMP173 = New Global.System.Data.DataColumn("TMP173", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP173)
            Me.columnTMP174 = New Global.System.Data.DataColumn("TMP174", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP174)
            Me.columnTMP175 = New Global.System.Data.DataColumn("TMP175", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP175)
            Me.columnTMP176 = New Global.System.Data.DataColumn("TMP176", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP176)
            Me.columnTMP177 = New Global.System.Data.DataColumn("TMP177", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP177)
            Me.columnTMP178 = New Global.System.Data.DataColumn("TMP178", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP178)
            Me.columnTMP179 = New Global.System.Data.DataColumn("TMP179", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP179)
            Me.columnTMP180 = New Global.System.Data.DataColumn("TMP180", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP180)
            Me.columnTMP181 = New Global.System.Data.DataColumn("TMP181", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP181)
            Me.columnTMP182 = New Global.System.Data.DataColumn("TMP182", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP182)
            Me.columnTMP183 = New Global.System.Data.DataColumn("TMP183", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP183)
            Me.columnTMP184 = New Global.System.Data.DataColumn("TMP184", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP184)
            Me.columnTMP185 = New Global.System.Data.DataColumn("TMP185", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP185)
            Me.columnTMP186 = New Global.System.Data.DataColumn("TMP186", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP186)
            Me.columnTMP187 = New Global.System.Data.DataColumn("TMP187", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP187)
            Me.columnTMP188 = New Global.System.Data.DataColumn("TMP188", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP188)
            Me.columnTMP189 = New Global.System.Data.DataColumn("TMP189", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP189)
            Me.columnTMP190 = New Global.System.Data.DataColumn("TMP190", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP190)
            Me.columnTMP191 = New Global.System.Data.DataColumn("TMP191", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP191)
            Me.columnTMP192 = New Global.System.Data.DataColumn("TMP192", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP192)
            Me.columnTMP193 = New Global.System.Data.DataColumn("TMP193", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP193)
            Me.columnTMP194 = New Global.System.Data.DataColumn("TMP194", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP194)
            Me.columnTMP195 = New Global.System.Data.DataColumn("TMP195", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP195)
            Me.columnTMP196 = New Global.System.Data.DataColumn("TMP196", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP196)
            Me.columnTMP197 = New Global.System.Data.DataColumn("TMP197", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP197)
            Me.columnTMP198 = New Global.System.Data.DataColumn("TMP198", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP198)
            Me.columnTMP199 = New Global.System.Data.DataColumn("TMP199", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP199)
            Me.columnTMP200 = New Global.System.Data.DataColumn("TMP200", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMP200)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnt01 = New Global.System.Data.DataColumn("t01", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt01)
            Me.columnt02 = New Global.System.Data.DataColumn("t02", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt02)
            Me.columnt03 = New Global.System.Data.DataColumn("t03", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt03)
            Me.columnt04 = New Global.System.Data.DataColumn("t04", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt04)
            Me.columnt05 = New Global.System.Data.DataColumn("t05", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt05)
            Me.columnt06 = New Global.System.Data.DataColumn("t06", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt06)
            Me.columnt07 = New Global.System.Data.DataColumn("t07", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt07)
            Me.columnt08 = New Global.System.Data.DataColumn("t08", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt08)
            Me.columnt09 = New Global.System.Data.DataColumn("t09", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt09)
            Me.columnt10 = New Global.System.Data.DataColumn("t10", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt10)
            Me.columnt11 = New Global.System.Data.DataColumn("t11", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt11)
            Me.columnt12 = New Global.System.Data.DataColumn("t12", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt12)
            Me.columnt13 = New Global.System.Data.DataColumn("t13", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt13)
            Me.columnt14 = New Global.System.Data.DataColumn("t14", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt14)
            Me.columnt15 = New Global.System.Data.DataColumn("t15", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt15)
            Me.columnt16 = New Global.System.Data.DataColumn("t16", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt16)
            Me.columnt17 = New Global.System.Data.DataColumn("t17", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt17)
            Me.columnt18 = New Global.System.Data.DataColumn("t18", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt18)
            Me.columnt19 = New Global.System.Data.DataColumn("t19", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt19)
            Me.columnt20 = New Global.System.Data.DataColumn("t20", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt20)
            Me.columnt21 = New Global.System.Data.DataColumn("t21", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt21)
            Me.columnt22 = New Global.System.Data.DataColumn("t22", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt22)
            Me.columnt23 = New Global.System.Data.DataColumn("t23", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt23)
            Me.columnt24 = New Global.System.Data.DataColumn("t24", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt24)
            Me.columnt25 = New Global.System.Data.DataColumn("t25", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt25)
            Me.columnt26 = New Global.System.Data.DataColumn("t26", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt26)
            Me.columnt27 = New Global.System.Data.DataColumn("t27", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt27)
            Me.columnt28 = New Global.System.Data.DataColumn("t28", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt28)
            Me.columnt29 = New Global.System.Data.DataColumn("t29", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt29)
            Me.columnt30 = New Global.System.Data.DataColumn("t30", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt30)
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
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDUtente, Me.columnIDRiga}, true))
            Me.columnIDUtente.AllowDBNull = false
            Me.columnIDRiga.AutoIncrement = true
            Me.columnIDRiga.AutoIncrementSeed = -1
            Me.columnIDRiga.AutoIncrementStep = -1
            Me.columnIDRiga.AllowDBNull = false
            Me.columnIDRiga.ReadOnly = true
            Me.columnLivello1.MaxLength = 100
            Me.columnLivello2.MaxLength = 100
            Me.columnLivello3.MaxLength = 100
            Me.columnTipoOrdinamento.MaxLength = 1
            Me.columnOrdinamento.MaxLength = 1
            Me.columnTMP001.MaxLength = 100
            Me.columnTMP002.MaxLength = 100
            Me.columnTMP003.MaxLength = 100
            Me.columnTMP004.MaxLength = 100
            Me.columnTMP005.MaxLength = 100
            Me.columnTMP006.MaxLength = 100
            Me.columnTMP007.MaxLength = 100
            Me.columnTMP008.MaxLength = 100
            Me.columnTMP009.MaxLength = 100
            Me.columnTMP010.MaxLength = 100
            Me.columnTMP011.MaxLength = 100
            Me.columnTMP012.MaxLength = 100
            Me.columnTMP013.MaxLength = 100
            Me.columnTMP014.MaxLength = 100
            Me.columnTMP015.MaxLength = 100
            Me.columnTMP016.MaxLength = 100
            Me.columnTMP017.MaxLength = 100
            Me.columnTMP018.MaxLength = 100
            Me.columnTMP019.MaxLength = 100
            Me.columnTMP020.MaxLength = 100
            Me.columnTMP021.MaxLength = 100
            Me.columnTMP022.MaxLength = 100
            Me.columnTMP023.MaxLength = 100
            Me.columnTMP024.MaxLength = 100
            Me.columnTMP025.MaxLength = 100
            Me.columnTMP026.MaxLength = 100
            Me.columnTMP027.MaxLength = 100
            Me.columnTMP028.MaxLength = 100
            Me.columnTMP029.MaxLength = 100
            Me.columnTMP030.MaxLength = 100
            Me.columnTMP031.MaxLength = 100
            Me.columnTMP032.MaxLength = 100
            Me.columnTMP033.MaxLength = 100
            Me.columnTMP034.MaxLength = 100
            Me.columnTMP035.MaxLength = 100
            Me.columnTMP036.MaxLength = 100
            Me.columnTMP037.MaxLength = 100
            Me.columnTMP038.MaxLength = 100
            Me.columnTMP039.MaxLength = 100
            Me.columnTMP040.MaxLength = 100
            Me.columnTMP041.MaxLength = 100
            Me.columnTMP042.MaxLength = 100
            Me.columnTMP043.MaxLength = 100
            Me.columnTMP044.MaxLength = 100
            Me.columnTMP045.MaxLength = 100
            Me.columnTMP046.MaxLength = 100
            Me.columnTMP047.MaxLength = 100
            Me.columnTMP048.MaxLength = 100
            Me.columnTMP049.MaxLength = 100
            Me.columnTMP050.MaxLength = 100
            Me.columnTMP051.MaxLength = 100
            Me.columnTMP052.MaxLength = 100
            Me.columnTMP053.MaxLength = 100
            Me.columnTMP054.MaxLength = 100
            Me.columnTMP055.MaxLength = 100
            Me.columnTMP056.MaxLength = 100
            Me.columnTMP057.MaxLength = 100
            Me.columnTMP058.MaxLength = 100
            Me.columnTMP059.MaxLength = 100
            Me.columnTMP060.MaxLength = 100
            Me.columnTMP061.MaxLength = 100
            Me.columnTMP062.MaxLength = 100
            Me.columnTMP063.MaxLength = 100
            Me.columnTMP064.MaxLength = 100
            Me.columnTMP065.MaxLength = 100
            Me.columnTMP066.MaxLength = 100
            Me.columnTMP067.MaxLength = 100
            Me.columnTMP068.MaxLength = 100
            Me.columnTMP069.MaxLength = 100
            Me.columnTMP070.MaxLength = 100
            Me.columnTMP071.MaxLength = 100
            Me.columnTMP072.MaxLength = 100
            Me.columnTMP073.MaxLength = 100
            Me.columnTMP074.MaxLength = 100
            Me.columnTMP075.MaxLength = 100
            Me.columnTMP076.MaxLength = 100
            Me.columnTMP077.MaxLength = 100
            Me.columnTMP078.MaxLength = 100
            Me.columnTMP079.MaxLength = 100
            Me.columnTMP080.MaxLength = 100
            Me.columnTMP081.MaxLength = 100
            Me.columnTMP082.MaxLength = 100
            Me.columnTMP083.MaxLength = 100
            Me.columnTMP084.MaxLength = 100
            Me.columnTMP085.MaxLength = 100
            Me.columnTMP086.MaxLength = 100
            Me.columnTMP087.MaxLength = 100
            Me.columnTMP088.MaxLength = 100
            Me.columnTMP089.MaxLength = 100
            Me.columnTMP090.MaxLength = 100
            Me.columnTMP091.MaxLength = 100
            Me.columnTMP092.MaxLength = 100
            Me.columnTMP093.MaxLength = 100
            Me.columnTMP094.MaxLength = 100
            Me.columnTMP095.MaxLength = 100
            Me.columnTMP096.MaxLength = 100
            Me.columnTMP097.MaxLength = 100
            Me.columnTMP098.MaxLength = 100
            Me.columnTMP099.MaxLength = 100
            Me.columnTMP100.MaxLength = 100
            Me.columnTMP101.MaxLength = 100
            Me.columnTMP102.MaxLength = 100
            Me.columnTMP103.MaxLength = 100
            Me.columnTMP104.MaxLength = 100
            Me.columnTMP105.MaxLength = 100
            Me.columnTMP106.MaxLength = 100
            Me.columnTMP107.MaxLength = 100
            Me.columnTMP108.MaxLength = 100
            Me.columnTMP109.MaxLength = 100
            Me.columnTMP110.MaxLength = 100
            Me.columnTMP111.MaxLength = 100
            Me.columnTMP112.MaxLength = 100
            Me.columnTMP113.MaxLength = 100
            Me.columnTMP114.MaxLength = 100
            Me.columnTMP115.MaxLength = 100
            Me.columnTMP116.MaxLength = 100
            Me.columnTMP117.MaxLength = 100
            Me.columnTMP118.MaxLength = 100
            Me.columnTMP119.MaxLength = 100
            Me.columnTMP120.MaxLength = 100
            Me.columnTMP121.MaxLength = 100
            Me.columnTMP122.MaxLength = 100
            Me.columnTMP123.MaxLength = 100
            Me.columnTMP124.MaxLength = 100
            Me.columnTMP125.MaxLength = 100
            Me.columnTMP126.MaxLength = 100
            Me.columnTMP127.MaxLength = 100
            Me.columnTMP128.MaxLength = 100
            Me.columnTMP129.MaxLength = 100
            Me.columnTMP130.MaxLength = 100
            Me.columnTMP131.MaxLength = 100
            Me.columnTMP132.MaxLength = 100
            Me.columnTMP133.MaxLength = 100
            Me.columnTMP134.MaxLength = 100
            Me.columnTMP135.MaxLength = 100
            Me.columnTMP136.MaxLength = 100
            Me.columnTMP137.MaxLength = 100
            Me.columnTMP138.MaxLength = 100
            Me.columnTMP139.MaxLength = 100
            Me.columnTMP140.MaxLength = 100
            Me.columnTMP141.MaxLength = 100
            Me.columnTMP142.MaxLength = 100
            Me.columnTMP143.MaxLength = 100
            Me.columnTMP144.MaxLength = 100
            Me.columnTMP145.MaxLength = 100
            Me.columnTMP146.MaxLength = 100
            Me.columnTMP147.MaxLength = 100
            Me.columnTMP148.MaxLength = 100
            Me.columnTMP149.MaxLength = 100
            Me.columnTMP150.MaxLength = 100
            Me.columnTMP151.MaxLength = 100
            Me.columnTMP152.MaxLength = 100
            Me.columnTMP153.MaxLength = 100
            Me.columnTMP154.MaxLength = 100
            Me.columnTMP155.MaxLength = 100
            Me.columnTMP156.MaxLength = 100
            Me.columnTMP157.MaxLength = 100
            Me.columnTMP158.MaxLength = 100
            Me.columnTMP159.MaxLength = 100
            Me.columnTMP160.MaxLength = 100
            Me.columnTMP161.MaxLength = 100
            Me.columnTMP162.MaxLength = 100
            Me.columnTMP163.MaxLength = 100
            Me.columnTMP164.MaxLength = 100
            Me.columnTMP165.MaxLength = 100
            Me.columnTMP166.MaxLength = 100
            Me.columnTMP167.MaxLength = 100
            Me.columnTMP168.MaxLength = 100
            Me.columnTMP169.MaxLength = 100
            Me.columnTMP170.MaxLength = 100
            Me.columnTMP171.MaxLength = 100
            Me.columnTMP172.MaxLength = 100
            Me.columnTMP173.MaxLength = 100
            Me.columnTMP174.MaxLength = 100
            Me.columnTMP175.MaxLength = 100
            Me.columnTMP176.MaxLength = 100
            Me.columnTMP177.MaxLength = 100
            Me.columnTMP178.MaxLength = 100
            Me.columnTMP179.MaxLength = 100
            Me.columnTMP180.MaxLength = 100
            Me.columnTMP181.MaxLength = 100
            Me.columnTMP182.MaxLength = 100
            Me.columnTMP183.MaxLength = 100
            Me.columnTMP184.MaxLength = 100
            Me.columnTMP185.MaxLength = 100
            Me.columnTMP186.MaxLength = 100
            Me.columnTMP187.MaxLength = 100
            Me.columnTMP188.MaxLength = 100
            Me.columnTMP189.MaxLength = 100
            Me.columnTMP190.MaxLength = 100
            Me.columnTMP191.MaxLength = 100
            Me.columnTMP192.MaxLength = 100
            Me.columnTMP193.MaxLength = 100
            Me.columnTMP194.MaxLength = 100
            Me.columnTMP195.MaxLength = 100
            Me.columnTMP196.MaxLength = 100
            Me.columnTMP197.MaxLength = 100
            Me.columnTMP198.MaxLength = 100
            Me.columnTMP199.MaxLength = 100
            Me.columnTMP200.MaxLength = 100
            Me.columnNote.MaxLength = 1073741823
        End Sub
        
    End Class
    
End Class
