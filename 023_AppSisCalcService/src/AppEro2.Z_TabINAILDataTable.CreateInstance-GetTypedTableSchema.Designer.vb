Partial Public Class AppEro2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_TabINAILDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_TabINAILRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_TabINAILDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnCodice = MyBase.Columns("Codice")
            Me.columnDT00 = MyBase.Columns("DT00")
            Me.columnDT01 = MyBase.Columns("DT01")
            Me.columnND00 = MyBase.Columns("ND00")
            Me.columnND01 = MyBase.Columns("ND01")
            Me.columnND02 = MyBase.Columns("ND02")
            Me.columnND03 = MyBase.Columns("ND03")
            Me.columnND04 = MyBase.Columns("ND04")
            Me.columnND05 = MyBase.Columns("ND05")
            Me.columnND06 = MyBase.Columns("ND06")
            Me.columnND07 = MyBase.Columns("ND07")
            Me.columnND08 = MyBase.Columns("ND08")
            Me.columnND09 = MyBase.Columns("ND09")
            Me.columnND10 = MyBase.Columns("ND10")
            Me.columnND11 = MyBase.Columns("ND11")
            Me.columnND12 = MyBase.Columns("ND12")
            Me.columnND13 = MyBase.Columns("ND13")
            Me.columnND14 = MyBase.Columns("ND14")
            Me.columnND15 = MyBase.Columns("ND15")
            Me.columnND16 = MyBase.Columns("ND16")
            Me.columnND17 = MyBase.Columns("ND17")
            Me.columnND18 = MyBase.Columns("ND18")
            Me.columnND19 = MyBase.Columns("ND19")
            Me.columnND20 = MyBase.Columns("ND20")
            Me.columnND21 = MyBase.Columns("ND21")
            Me.columnND22 = MyBase.Columns("ND22")
            Me.columnND23 = MyBase.Columns("ND23")
            Me.columnND24 = MyBase.Columns("ND24")
            Me.columnND25 = MyBase.Columns("ND25")
            Me.columnND26 = MyBase.Columns("ND26")
            Me.columnND27 = MyBase.Columns("ND27")
            Me.columnND28 = MyBase.Columns("ND28")
            Me.columnND29 = MyBase.Columns("ND29")
            Me.columnND30 = MyBase.Columns("ND30")
            Me.columnND31 = MyBase.Columns("ND31")
            Me.columnND32 = MyBase.Columns("ND32")
            Me.columnND33 = MyBase.Columns("ND33")
            Me.columnND34 = MyBase.Columns("ND34")
            Me.columnND35 = MyBase.Columns("ND35")
            Me.columnND36 = MyBase.Columns("ND36")
            Me.columnND37 = MyBase.Columns("ND37")
            Me.columnND38 = MyBase.Columns("ND38")
            Me.columnND39 = MyBase.Columns("ND39")
            Me.columnND40 = MyBase.Columns("ND40")
            Me.columnND41 = MyBase.Columns("ND41")
            Me.columnND42 = MyBase.Columns("ND42")
            Me.columnND43 = MyBase.Columns("ND43")
            Me.columnND44 = MyBase.Columns("ND44")
            Me.columnND45 = MyBase.Columns("ND45")
            Me.columnND46 = MyBase.Columns("ND46")
            Me.columnND47 = MyBase.Columns("ND47")
            Me.columnND48 = MyBase.Columns("ND48")
            Me.columnND49 = MyBase.Columns("ND49")
            Me.columnND50 = MyBase.Columns("ND50")
            Me.columnND51 = MyBase.Columns("ND51")
            Me.columnND52 = MyBase.Columns("ND52")
            Me.columnND53 = MyBase.Columns("ND53")
            Me.columnND54 = MyBase.Columns("ND54")
            Me.columnND55 = MyBase.Columns("ND55")
            Me.columnND56 = MyBase.Columns("ND56")
            Me.columnND57 = MyBase.Columns("ND57")
            Me.columnND58 = MyBase.Columns("ND58")
            Me.columnND59 = MyBase.Columns("ND59")
            Me.columnND60 = MyBase.Columns("ND60")
            Me.columnND61 = MyBase.Columns("ND61")
            Me.columnND62 = MyBase.Columns("ND62")
            Me.columnND63 = MyBase.Columns("ND63")
            Me.columnND64 = MyBase.Columns("ND64")
            Me.columnND65 = MyBase.Columns("ND65")
            Me.columnND66 = MyBase.Columns("ND66")
            Me.columnND67 = MyBase.Columns("ND67")
            Me.columnND68 = MyBase.Columns("ND68")
            Me.columnND69 = MyBase.Columns("ND69")
            Me.columnND70 = MyBase.Columns("ND70")
            Me.columnAL00 = MyBase.Columns("AL00")
            Me.columnAL01 = MyBase.Columns("AL01")
            Me.columnAL02 = MyBase.Columns("AL02")
            Me.columnAL03 = MyBase.Columns("AL03")
            Me.columnAL04 = MyBase.Columns("AL04")
            Me.columnAL05 = MyBase.Columns("AL05")
            Me.columnAL06 = MyBase.Columns("AL06")
            Me.columnAL07 = MyBase.Columns("AL07")
            Me.columnAL08 = MyBase.Columns("AL08")
            Me.columnAL09 = MyBase.Columns("AL09")
            Me.columnAL10 = MyBase.Columns("AL10")
            Me.columnAL11 = MyBase.Columns("AL11")
            Me.columnAL12 = MyBase.Columns("AL12")
            Me.columnAL13 = MyBase.Columns("AL13")
            Me.columnAL14 = MyBase.Columns("AL14")
            Me.columnAL15 = MyBase.Columns("AL15")
            Me.columnTX03 = MyBase.Columns("TX03")
            Me.columnTX04 = MyBase.Columns("TX04")
            Me.columnTX05 = MyBase.Columns("TX05")
            Me.columnTX06 = MyBase.Columns("TX06")
            Me.columnTX07 = MyBase.Columns("TX07")
            Me.columnTX08 = MyBase.Columns("TX08")
            Me.columnTX09 = MyBase.Columns("TX09")
            Me.columnTX10 = MyBase.Columns("TX10")
            Me.columnTX11 = MyBase.Columns("TX11")
            Me.columnTX12 = MyBase.Columns("TX12")
            Me.columnTX13 = MyBase.Columns("TX13")
            Me.columnTX14 = MyBase.Columns("TX14")
            Me.columnTX15 = MyBase.Columns("TX15")
            Me.columnTX16 = MyBase.Columns("TX16")
            Me.columnTX17 = MyBase.Columns("TX17")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnCodice = New Global.System.Data.DataColumn("Codice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodice)
            Me.columnDT00 = New Global.System.Data.DataColumn("DT00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDT00)
            Me.columnDT01 = New Global.System.Data.DataColumn("DT01", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDT01)
            Me.columnND00 = New Global.System.Data.DataColumn("ND00", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND00)
            Me.columnND01 = New Global.System.Data.DataColumn("ND01", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND01)
            Me.columnND02 = New Global.System.Data.DataColumn("ND02", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND02)
            Me.columnND03 = New Global.System.Data.DataColumn("ND03", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND03)
            Me.columnND04 = New Global.System.Data.DataColumn("ND04", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND04)
            Me.columnND05 = New Global.System.Data.DataColumn("ND05", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND05)
            Me.columnND06 = New Global.System.Data.DataColumn("ND06", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND06)
            Me.columnND07 = New Global.System.Data.DataColumn("ND07", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND07)
            Me.columnND08 = New Global.System.Data.DataColumn("ND08", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND08)
            Me.columnND09 = New Global.System.Data.DataColumn("ND09", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND09)
            Me.columnND10 = New Global.System.Data.DataColumn("ND10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND10)
            Me.columnND11 = New Global.System.Data.DataColumn("ND11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND11)
            Me.columnND12 = New Global.System.Data.DataColumn("ND12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND12)
            Me.columnND13 = New Global.System.Data.DataColumn("ND13", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND13)
            Me.columnND14 = New Global.System.Data.DataColumn("ND14", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND14)
            Me.columnND15 = New Global.System.Data.DataColumn("ND15", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND15)
            Me.columnND16 = New Global.System.Data.DataColumn("ND16", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND16)
            Me.columnND17 = New Global.System.Data.DataColumn("ND17", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND17)
            Me.columnND18 = New Global.System.Data.DataColumn("ND18", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND18)
            Me.columnND19 = New Global.System.Data.DataColumn("ND19", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND19)
            Me.columnND20 = New Global.System.Data.DataColumn("ND20", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND20)
            Me.columnND21 = New Global.System.Data.DataColumn("ND21", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND21)
            Me.columnND22 = New Global.System.Data.DataColumn("ND22", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND22)
            Me.columnND23 = New Global.System.Data.DataColumn("ND23", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND23)
            Me.columnND24 = New Global.System.Data.DataColumn("ND24", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND24)
            Me.columnND25 = New Global.System.Data.DataColumn("ND25", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND25)
            Me.columnND26 = New Global.System.Data.DataColumn("ND26", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND26)
            Me.columnND27 = New Global.System.Data.DataColumn("ND27", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND27)
            Me.columnND28 = New Global.System.Data.DataColumn("ND28", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND28)
            Me.columnND29 = New Global.System.Data.DataColumn("ND29", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND29)
            Me.columnND30 = New Global.System.Data.DataColumn("ND30", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND30)
            Me.columnND31 = New Global.System.Data.DataColumn("ND31", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND31)
            Me.columnND32 = New Global.System.Data.DataColumn("ND32", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND32)
            Me.columnND33 = New Global.System.Data.DataColumn("ND33", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND33)
            Me.columnND34 = New Global.System.Data.DataColumn("ND34", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND34)
            Me.columnND35 = New Global.System.Data.DataColumn("ND35", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND35)
            Me.columnND36 = New Global.System.Data.DataColumn("ND36", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND36)
            Me.columnND37 = New Global.System.Data.DataColumn("ND37", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND37)
            Me.columnND38 = New Global.System.Data.DataColumn("ND38", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND38)
            Me.columnND39 = New Global.System.Data.DataColumn("ND39", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND39)
            Me.columnND40 = New Global.System.Data.DataColumn("ND40", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND40)
            Me.columnND41 = New Global.System.Data.DataColumn("ND41", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND41)
            Me.columnND42 = New Global.System.Data.DataColumn("ND42", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND42)
            Me.columnND43 = New Global.System.Data.DataColumn("ND43", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND43)
            Me.columnND44 = New Global.System.Data.DataColumn("ND44", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND44)
            Me.columnND45 = New Global.System.Data.DataColumn("ND45", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND45)
            Me.columnND46 = New Global.System.Data.DataColumn("ND46", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND46)
            Me.columnND47 = New Global.System.Data.DataColumn("ND47", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND47)
            Me.columnND48 = New Global.System.Data.DataColumn("ND48", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND48)
            Me.columnND49 = New Global.System.Data.DataColumn("ND49", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND49)
            Me.columnND50 = New Global.System.Data.DataColumn("ND50", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND50)
            Me.columnND51 = New Global.System.Data.DataColumn("ND51", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND51)
            Me.columnND52 = New Global.System.Data.DataColumn("ND52", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND52)
            Me.columnND53 = New Global.System.Data.DataColumn("ND53", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND53)
            Me.columnND54 = New Global.System.Data.DataColumn("ND54", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND54)
            Me.columnND55 = New Global.System.Data.DataColumn("ND55", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND55)
            Me.columnND56 = New Global.System.Data.DataColumn("ND56", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND56)
            Me.columnND57 = New Global.System.Data.DataColumn("ND57", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND57)
            Me.columnND58 = New Global.System.Data.DataColumn("ND58", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND58)
            Me.columnND59 = New Global.System.Data.DataColumn("ND59", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND59)
            Me.columnND60 = New Global.System.Data.DataColumn("ND60", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND60)
            Me.columnND61 = New Global.System.Data.DataColumn("ND61", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND61)
            Me.columnND62 = New Global.System.Data.DataColumn("ND62", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND62)
            Me.columnND63 = New Global.System.Data.DataColumn("ND63", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND63)
            Me.columnND64 = New Global.System.Data.DataColumn("ND64", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND64)
            Me.columnND65 = New Global.System.Data.DataColumn("ND65", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND65)
            Me.columnND66 = New Global.System.Data.DataColumn("ND66", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND66)
            Me.columnND67 = New Global.System.Data.DataColumn("ND67", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND67)
            Me.columnND68 = New Global.System.Data.DataColumn("ND68", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND68)
            Me.columnND69 = New Global.System.Data.DataColumn("ND69", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND69)
            Me.columnND70 = New Global.System.Data.DataColumn("ND70", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND70)
            Me.columnAL00 = New Global.System.Data.DataColumn("AL00", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL00)
            Me.columnAL01 = New Global.System.Data.DataColumn("AL01", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL01)
            Me.columnAL02 = New Global.System.Data.DataColumn("AL02", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL02)
            Me.columnAL03 = New Global.System.Data.DataColumn("AL03", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL03)
            Me.columnAL04 = New Global.System.Data.DataColumn("AL04", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL04)
            Me.columnAL05 = New Global.System.Data.DataColumn("AL05", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL05)
            Me.columnAL06 = New Global.System.Data.DataColumn("AL06", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL06)
            Me.columnAL07 = New Global.System.Data.DataColumn("AL07", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL07)
            Me.columnAL08 = New Global.System.Data.DataColumn("AL08", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL08)
            Me.columnAL09 = New Global.System.Data.DataColumn("AL09", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL09)
            Me.columnAL10 = New Global.System.Data.DataColumn("AL10", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL10)
            Me.columnAL11 = New Global.System.Data.DataColumn("AL11", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL11)
            Me.columnAL12 = New Global.System.Data.DataColumn("AL12", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL12)
            Me.columnAL13 = New Global.System.Data.DataColumn("AL13", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL13)
            Me.columnAL14 = New Global.System.Data.DataColumn("AL14", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL14)
            Me.columnAL15 = New Global.System.Data.DataColumn("AL15", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAL15)
            Me.columnTX03 = New Global.System.Data.DataColumn("TX03", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX03)
            Me.columnTX04 = New Global.System.Data.DataColumn("TX04", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX04)
            Me.columnTX05 = New Global.System.Data.DataColumn("TX05", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX05)
            Me.columnTX06 = New Global.System.Data.DataColumn("TX06", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX06)
            Me.columnTX07 = New Global.System.Data.DataColumn("TX07", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX07)
            Me.columnTX08 = New Global.System.Data.DataColumn("TX08", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX08)
            Me.columnTX09 = New Global.System.Data.DataColumn("TX09", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX09)
            Me.columnTX10 = New Global.System.Data.DataColumn("TX10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX10)
            Me.columnTX11 = New Global.System.Data.DataColumn("TX11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX11)
            Me.columnTX12 = New Global.System.Data.DataColumn("TX12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX12)
            Me.columnTX13 = New Global.System.Data.DataColumn("TX13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX13)
            Me.columnTX14 = New Global.System.Data.DataColumn("TX14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX14)
            Me.columnTX15 = New Global.System.Data.DataColumn("TX15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX15)
            Me.columnTX16 = New Global.System.Data.DataColumn("TX16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX16)
            Me.columnTX17 = New Global.System.Data.DataColumn("TX17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTX17)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodErogante, Me.columnCodice}, true))
            Me.columnCodErogante.AllowDBNull = false
            Me.columnCodice.AllowDBNull = false
            Me.columnDT00.MaxLength = 10
            Me.columnDT01.MaxLength = 10
            Me.columnTX03.MaxLength = 1
            Me.columnTX04.MaxLength = 1
            Me.columnTX05.MaxLength = 1
            Me.columnTX06.MaxLength = 1
            Me.columnTX07.MaxLength = 1
            Me.columnTX08.MaxLength = 1
            Me.columnTX09.MaxLength = 1
            Me.columnTX10.MaxLength = 1
            Me.columnTX11.MaxLength = 1
            Me.columnTX12.MaxLength = 1
            Me.columnTX13.MaxLength = 1
            Me.columnTX14.MaxLength = 1
            Me.columnTX15.MaxLength = 1
            Me.columnTX16.MaxLength = 1
            Me.columnTX17.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewZ_TabINAILRow() As Z_TabINAILRow
            Return CType(Me.NewRow,Z_TabINAILRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_TabINAILRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_TabINAILRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Z_TabINAILRowChangedEvent) Is Nothing) Then
                RaiseEvent Z_TabINAILRowChanged(Me, New Z_TabINAILRowChangeEvent(CType(e.Row,Z_TabINAILRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Z_TabINAILRowChangingEvent) Is Nothing) Then
                RaiseEvent Z_TabINAILRowChanging(Me, New Z_TabINAILRowChangeEvent(CType(e.Row,Z_TabINAILRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Z_TabINAILRowDeletedEvent) Is Nothing) Then
                RaiseEvent Z_TabINAILRowDeleted(Me, New Z_TabINAILRowChangeEvent(CType(e.Row,Z_TabINAILRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Z_TabINAILRowDeletingEvent) Is Nothing) Then
                RaiseEvent Z_TabINAILRowDeleting(Me, New Z_TabINAILRowChangeEvent(CType(e.Row,Z_TabINAILRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveZ_TabINAILRow(ByVal row As Z_TabINAILRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AppEro2 = New AppEro2()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Z_TabINAILDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
