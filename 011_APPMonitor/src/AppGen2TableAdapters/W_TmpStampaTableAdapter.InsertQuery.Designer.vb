Option Strict Off
Option Explicit On

Namespace AppGen2TableAdapters
    
    Partial Public Class W_TmpStampaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, false)>  _
        Public Overridable Overloads Function InsertQuery(ByVal IDUtente As Integer, ByVal CodErogante As Global.System.Nullable(Of Integer), ByVal CodDipendente As Global.System.Nullable(Of Integer), ByVal Pagina As Global.System.Nullable(Of Integer), ByVal Modello As Global.System.Nullable(Of Integer), ByVal Quadro As Global.System.Nullable(Of Integer), ByVal Livello1 As String, ByVal Livello2 As String, ByVal Livello3 As String, ByVal TipoOrdinamento As String, ByVal Ordinamento As String, ByVal TMP001 As String, ByVal TMP002 As String, ByVal TMP003 As String, ByVal TMP004 As String, ByVal TMP005 As String, ByVal TMP006 As String, ByVal TMP007 As String, ByVal TMP008 As String, ByVal TMP009 As String, ByVal TMP010 As String, ByVal TMP011 As String, ByVal TMP012 As String, ByVal TMP013 As String, ByVal TMP014 As String, ByVal TMP015 As String, ByVal TMP016 As String, ByVal TMP017 As String, ByVal TMP018 As String, ByVal TMP019 As String, ByVal TMP020 As String, ByVal TMP021 As String, ByVal TMP022 As String, ByVal TMP023 As String, ByVal TMP024 As String, ByVal TMP025 As String, ByVal TMP026 As String, ByVal TMP027 As String, ByVal TMP028 As String, ByVal TMP029 As String, ByVal TMP030 As String, ByVal TMP031 As String, ByVal TMP032 As String, ByVal TMP033 As String, ByVal TMP034 As String, ByVal TMP035 As String, ByVal TMP036 As String, ByVal TMP037 As String, ByVal TMP038 As String, ByVal TMP039 As String, ByVal TMP040 As String, ByVal TMP041 As String, ByVal TMP042 As String, ByVal TMP043 As String, ByVal TMP044 As String, ByVal TMP045 As String, ByVal TMP046 As String, ByVal TMP047 As String, ByVal TMP048 As String, ByVal TMP049 As String, ByVal TMP050 As String, ByVal TMP051 As String, ByVal TMP052 As String, ByVal TMP053 As String, ByVal TMP054 As String, ByVal TMP055 As String, ByVal TMP056 As String, ByVal TMP057 As String, ByVal TMP058 As String, ByVal TMP059 As String, ByVal TMP060 As String, ByVal TMP061 As String, ByVal TMP062 As String, ByVal TMP063 As String, ByVal TMP064 As String, ByVal TMP065 As String, ByVal TMP066 As String, ByVal TMP067 As String, ByVal TMP068 As String, ByVal TMP069 As String, ByVal TMP070 As String, ByVal TMP071 As String, ByVal TMP072 As String, ByVal TMP073 As String, ByVal TMP074 As String, ByVal TMP075 As String, ByVal TMP076 As String, ByVal TMP077 As String, ByVal TMP078 As String, ByVal TMP079 As String, ByVal TMP080 As String, ByVal TMP081 As String, ByVal TMP082 As String, ByVal TMP083 As String, ByVal TMP084 As String, ByVal TMP085 As String, ByVal TMP086 As String, ByVal TMP087 As String, ByVal TMP088 As String, ByVal TMP089 As String, ByVal TMP090 As String, ByVal TMP091 As String, ByVal TMP092 As String, ByVal TMP093 As String, ByVal TMP094 As String, ByVal TMP095 As String, ByVal TMP096 As String, ByVal TMP097 As String, ByVal TMP098 As String, ByVal TMP099 As String, ByVal TMP100 As String, ByVal TMP101 As String, ByVal TMP102 As String, ByVal TMP103 As String, ByVal TMP104 As String, ByVal TMP105 As String, ByVal TMP106 As String, ByVal TMP107 As String, ByVal TMP108 As String, ByVal TMP109 As String, ByVal TMP110 As String, ByVal TMP111 As String, ByVal TMP112 As String, ByVal TMP113 As String, ByVal TMP114 As String, ByVal TMP115 As String, ByVal TMP116 As String, ByVal TMP117 As String, ByVal TMP118 As String, ByVal TMP119 As String, ByVal TMP120 As String, ByVal TMP121 As String, ByVal TMP122 As String, ByVal TMP123 As String, ByVal TMP124 As String, ByVal TMP125 As String, ByVal TMP126 As String, ByVal TMP127 As String, ByVal TMP128 As String, ByVal TMP129 As String, ByVal TMP130 As String, ByVal TMP131 As String, ByVal TMP132 As String, ByVal TMP133 As String, ByVal TMP134 As String, ByVal TMP135 As String, ByVal TMP136 As String, ByVal TMP137 As String, ByVal TMP138 As String, ByVal TMP139 As String, ByVal TMP140 As String, ByVal TMP141 As String, ByVal TMP142 As String, ByVal TMP143 As String, ByVal TMP144 As String, ByVal TMP145 As String, ByVal TMP146 As String, ByVal TMP147 As String, ByVal TMP148 As String, ByVal TMP149 As String, ByVal TMP150 As String, ByVal TMP151 As String, ByVal TMP152 As String, ByVal TMP153 As String, ByVal TMP154 As String, ByVal TMP155 As String, ByVal TMP156 As String, ByVal TMP157 As String, ByVal TMP158 As String, ByVal TMP159 As String, ByVal TMP160 As String, ByVal TMP161 As String, ByVal TMP162 As String, ByVal TMP163 As String, ByVal TMP164 As String, ByVal TMP165 As String, ByVal TMP166 As String, ByVal TMP167 As String, ByVal TMP168 As String, ByVal TMP169 As String, ByVal TMP170 As String, ByVal TMP171 As String, ByVal TMP172 As String, ByVal TMP173 As String, ByVal TMP174 As String, ByVal TMP175 As String, ByVal TMP176 As String, ByVal TMP177 As String, ByVal TMP178 As String, ByVal TMP179 As String, ByVal TMP180 As String, ByVal TMP181 As String, ByVal TMP182 As String, ByVal TMP183 As String, ByVal TMP184 As String, ByVal TMP185 As String, ByVal TMP186 As String, ByVal TMP187 As String, ByVal TMP188 As String, ByVal TMP189 As String, ByVal TMP190 As String, ByVal TMP191 As String, ByVal TMP192 As String, ByVal TMP193 As String, ByVal TMP194 As String, ByVal TMP195 As String, ByVal TMP196 As String, ByVal TMP197 As String, ByVal TMP198 As String, ByVal TMP199 As String, ByVal TMP200 As String, ByVal Note As String, ByVal t01 As Global.System.Nullable(Of Boolean), ByVal t02 As Global.System.Nullable(Of Boolean), ByVal t03 As Global.System.Nullable(Of Boolean), ByVal t04 As Global.System.Nullable(Of Boolean), ByVal t05 As Global.System.Nullable(Of Boolean), ByVal t06 As Global.System.Nullable(Of Boolean), ByVal t07 As Global.System.Nullable(Of Boolean), ByVal t08 As Global.System.Nullable(Of Boolean), ByVal t09 As Global.System.Nullable(Of Boolean), ByVal t10 As Global.System.Nullable(Of Boolean), ByVal t11 As Global.System.Nullable(Of Boolean), ByVal t12 As Global.System.Nullable(Of Boolean), ByVal t13 As Global.System.Nullable(Of Boolean), ByVal t14 As Global.System.Nullable(Of Boolean), ByVal t15 As Global.System.Nullable(Of Boolean), ByVal t16 As Global.System.Nullable(Of Boolean), ByVal t17 As Global.System.Nullable(Of Boolean), ByVal t18 As Global.System.Nullable(Of Boolean), ByVal t19 As Global.System.Nullable(Of Boolean), ByVal t20 As Global.System.Nullable(Of Boolean), ByVal t21 As Global.System.Nullable(Of Boolean), ByVal t22 As Global.System.Nullable(Of Boolean), ByVal t23 As Global.System.Nullable(Of Boolean), ByVal t24 As Global.System.Nullable(Of Boolean), ByVal t25 As Global.System.Nullable(Of Boolean), ByVal t26 As Global.System.Nullable(Of Boolean), ByVal t27 As Global.System.Nullable(Of Boolean), ByVal t28 As Global.System.Nullable(Of Boolean), ByVal t29 As Global.System.Nullable(Of Boolean), ByVal t30 As Global.System.Nullable(Of Boolean), ByVal n01 As Global.System.Nullable(Of Double), ByVal n02 As Global.System.Nullable(Of Double), ByVal n03 As Global.System.Nullable(Of Double), ByVal n04 As Global.System.Nullable(Of Double), ByVal n05 As Global.System.Nullable(Of Double), ByVal n06 As Global.System.Nullable(Of Double), ByVal n07 As Global.System.Nullable(Of Double), ByVal n08 As Global.System.Nullable(Of Double), ByVal n09 As Global.System.Nullable(Of Double), ByVal n10 As Global.System.Nullable(Of Double), ByVal n11 As Global.System.Nullable(Of Double), ByVal n12 As Global.System.Nullable(Of Double), ByVal n13 As Global.System.Nullable(Of Double), ByVal n14 As Global.System.Nullable(Of Double), ByVal n15 As Global.System.Nullable(Of Double), ByVal Logo() As Byte) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(4)
            command.Parameters(0).Value = CType(IDUtente,Integer)
            If (CodErogante.HasValue = true) Then
                command.Parameters(1).Value = CType(CodErogante.Value,Integer)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CodDipendente.HasValue = true) Then
                command.Parameters(2).Value = CType(CodDipendente.Value,Integer)
            Else
                command.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Pagina.HasValue = true) Then
                command.Parameters(3).Value = CType(Pagina.Value,Integer)
            Else
                command.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Modello.HasValue = true) Then
                command.Parameters(4).Value = CType(Modello.Value,Integer)
            Else
                command.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Quadro.HasValue = true) Then
                command.Parameters(5).Value = CType(Quadro.Value,Integer)
            Else
                command.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Livello1 Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(Livello1,String)
            End If
            If (Livello2 Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(Livello2,String)
            End If
            If (Livello3 Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(Livello3,String)
            End If
            If (TipoOrdinamento Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(TipoOrdinamento,String)
            End If
            If (Ordinamento Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(Ordinamento,String)
            End If
            If (TMP001 Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(TMP001,String)
            End If
            If (TMP002 Is Nothing) Then
                command.Parameters(12).Value = Global.System.DBNull.Value
            Else
                command.Parameters(12).Value = CType(TMP002,String)
            End If
            If (TMP003 Is Nothing) Then
                command.Parameters(13).Value = Global.System.DBNull.Value
            Else
                command.Parameters(13).Value = CType(TMP003,String)
            End If
            If (TMP004 Is Nothing) Then
                command.Parameters(14).Value = Global.System.DBNull.Value
            Else
                command.Parameters(14).Value = CType(TMP004,String)
            End If
            If (TMP005 Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(TMP005,String)
            End If
            If (TMP006 Is Nothing) Then
                command.Parameters(16).Value = Global.System.DBNull.Value
            Else
                command.Parameters(16).Value = CType(TMP006,String)
            End If
            If (TMP007 Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(TMP007,String)
            End If
            If (TMP008 Is Nothing) Then
                command.Parameters(18).Value = Global.System.DBNull.Value
            Else
                command.Parameters(18).Value = CType(TMP008,String)
            End If
            If (TMP009 Is Nothing) Then
                command.Parameters(19).Value = Global.System.DBNull.Value
            Else
                command.Parameters(19).Value = CType(TMP009,String)
            End If
            If (TMP010 Is Nothing) Then
                command.Parameters(20).Value = Global.System.DBNull.Value
            Else
                command.Parameters(20).Value = CType(TMP010,String)
            End If
            If (TMP011 Is Nothing) Then
                command.Parameters(21).Value = Global.System.DBNull.Value
            Else
                command.Parameters(21).Value = CType(TMP011,String)
            End If
            If (TMP012 Is Nothing) Then
                command.Parameters(22).Value = Global.System.DBNull.Value
            Else
                command.Parameters(22).Value = CType(TMP012,String)
            End If
            If (TMP013 Is Nothing) Then
                command.Parameters(23).Value = Global.System.DBNull.Value
            Else
                command.Parameters(23).Value = CType(TMP013,String)
            End If
            If (TMP014 Is Nothing) Then
                command.Parameters(24).Value = Global.System.DBNull.Value
            Else
                command.Parameters(24).Value = CType(TMP014,String)
            End If
            If (TMP015 Is Nothing) Then
                command.Parameters(25).Value = Global.System.DBNull.Value
            Else
                command.Parameters(25).Value = CType(TMP015,String)
            End If
            If (TMP016 Is Nothing) Then
                command.Parameters(26).Value = Global.System.DBNull.Value
            Else
                command.Parameters(26).Value = CType(TMP016,String)
            End If
            If (TMP017 Is Nothing) Then
                command.Parameters(27).Value = Global.System.DBNull.Value
            Else
                command.Parameters(27).Value = CType(TMP017,String)
            End If
            If (TMP018 Is Nothing) Then
                command.Parameters(28).Value = Global.System.DBNull.Value
            Else
                command.Parameters(28).Value = CType(TMP018,String)
            End If
            If (TMP019 Is Nothing) Then
                command.Parameters(29).Value = Global.System.DBNull.Value
            Else
                command.Parameters(29).Value = CType(TMP019,String)
            End If
            If (TMP020 Is Nothing) Then
                command.Parameters(30).Value = Global.System.DBNull.Value
            Else
                command.Parameters(30).Value = CType(TMP020,String)
            End If
            If (TMP021 Is Nothing) Then
                command.Parameters(31).Value = Global.System.DBNull.Value
            Else
                command.Parameters(31).Value = CType(TMP021,String)
            End If
            If (TMP022 Is Nothing) Then
                command.Parameters(32).Value = Global.System.DBNull.Value
            Else
                command.Parameters(32).Value = CType(TMP022,String)
            End If
            If (TMP023 Is Nothing) Then
                command.Parameters(33).Value = Global.System.DBNull.Value
            Else
                command.Parameters(33).Value = CType(TMP023,String)
            End If
            If (TMP024 Is Nothing) Then
                command.Parameters(34).Value = Global.System.DBNull.Value
            Else
                command.Parameters(34).Value = CType(TMP024,String)
            End If
            If (TMP025 Is Nothing) Then
                command.Parameters(35).Value = Global.System.DBNull.Value
            Else
                command.Parameters(35).Value = CType(TMP025,String)
            End If
            If (TMP026 Is Nothing) Then
                command.Parameters(36).Value = Global.System.DBNull.Value
            Else
                command.Parameters(36).Value = CType(TMP026,String)
            End If
            If (TMP027 Is Nothing) Then
                command.Parameters(37).Value = Global.System.DBNull.Value
            Else
                command.Parameters(37).Value = CType(TMP027,String)
            End If
            If (TMP028 Is Nothing) Then
                command.Parameters(38).Value = Global.System.DBNull.Value
            Else
                command.Parameters(38).Value = CType(TMP028,String)
            End If
            If (TMP029 Is Nothing) Then
                command.Parameters(39).Value = Global.System.DBNull.Value
            Else
                command.Parameters(39).Value = CType(TMP029,String)
            End If
            If (TMP030 Is Nothing) Then
                command.Parameters(40).Value = Global.System.DBNull.Value
            Else
                command.Parameters(40).Value = CType(TMP030,String)
            End If
            If (TMP031 Is Nothing) Then
                command.Parameters(41).Value = Global.System.DBNull.Value
            Else
                command.Parameters(41).Value = CType(TMP031,String)
            End If
            If (TMP032 Is Nothing) Then
                command.Parameters(42).Value = Global.System.DBNull.Value
            Else
                command.Parameters(42).Value = CType(TMP032,String)
            End If
            If (TMP033 Is Nothing) Then
                command.Parameters(43).Value = Global.System.DBNull.Value
            Else
                command.Parameters(43).Value = CType(TMP033,String)
            End If
            If (TMP034 Is Nothing) Then
                command.Parameters(44).Value = Global.System.DBNull.Value
            Else
                command.Parameters(44).Value = CType(TMP034,String)
            End If
            If (TMP035 Is Nothing) Then
                command.Parameters(45).Value = Global.System.DBNull.Value
            Else
                command.Parameters(45).Value = CType(TMP035,String)
            End If
            If (TMP036 Is Nothing) Then
                command.Parameters(46).Value = Global.System.DBNull.Value
            Else
                command.Parameters(46).Value = CType(TMP036,String)
            End If
            If (TMP037 Is Nothing) Then
                command.Parameters(47).Value = Global.System.DBNull.Value
            Else
                command.Parameters(47).Value = CType(TMP037,String)
            End If
            If (TMP038 Is Nothing) Then
                command.Parameters(48).Value = Global.System.DBNull.Value
            Else
                command.Parameters(48).Value = CType(TMP038,String)
            End If
            If (TMP039 Is Nothing) Then
                command.Parameters(49).Value = Global.System.DBNull.Value
            Else
                command.Parameters(49).Value = CType(TMP039,String)
            End If
            If (TMP040 Is Nothing) Then
                command.Parameters(50).Value = Global.System.DBNull.Value
            Else
                command.Parameters(50).Value = CType(TMP040,String)
            End If
            If (TMP041 Is Nothing) Then
                command.Parameters(51).Value = Global.System.DBNull.Value
            Else
                command.Parameters(51).Value = CType(TMP041,String)
            End If
            If (TMP042 Is Nothing) Then
                command.Parameters(52).Value = Global.System.DBNull.Value
            Else
                command.Parameters(52).Value = CType(TMP042,String)
            End If
            If (TMP043 Is Nothing) Then
                command.Parameters(53).Value = Global.System.DBNull.Value
            Else
                command.Parameters(53).Value = CType(TMP043,String)
            End If
            If (TMP044 Is Nothing) Then
                command.Parameters(54).Value = Global.System.DBNull.Value
            Else
                command.Parameters(54).Value = CType(TMP044,String)
            End If
            If (TMP045 Is Nothing) Then
                command.Parameters(55).Value = Global.System.DBNull.Value
            Else
                command.Parameters(55).Value = CType(TMP045,String)
            End If
            If (TMP046 Is Nothing) Then
                command.Parameters(56).Value = Global.System.DBNull.Value
            Else
                command.Parameters(56).Value = CType(TMP046,String)
            End If
            If (TMP047 Is Nothing) Then
                command.Parameters(57).Value = Global.System.DBNull.Value
            Else
                command.Parameters(57).Value = CType(TMP047,String)
            End If
            If (TMP048 Is Nothing) Then
                command.Parameters(58).Value = Global.System.DBNull.Value
            Else
                command.Parameters(58).Value = CType(TMP048,String)
            End If
            If (TMP049 Is Nothing) Then
                command.Parameters(59).Value = Global.System.DBNull.Value
            Else
                command.Parameters(59).Value = CType(TMP049,String)
            End If
            If (TMP050 Is Nothing) Then
                command.Parameters(60).Value = Global.System.DBNull.Value
            Else
                command.Parameters(60).Value = CType(TMP050,String)
            End If
            If (TMP051 Is Nothing) Then
                command.Parameters(61).Value = Global.System.DBNull.Value
            Else
                command.Parameters(61).Value = CType(TMP051,String)
            End If
            If (TMP052 Is Nothing) Then
                command.Parameters(62).Value = Global.System.DBNull.Value
            Else
                command.Parameters(62).Value = CType(TMP052,String)
            End If
            If (TMP053 Is Nothing) Then
                command.Parameters(63).Value = Global.System.DBNull.Value
            Else
                command.Parameters(63).Value = CType(TMP053,String)
            End If
            If (TMP054 Is Nothing) Then
                command.Parameters(64).Value = Global.System.DBNull.Value
            Else
                command.Parameters(64).Value = CType(TMP054,String)
            End If
            If (TMP055 Is Nothing) Then
                command.Parameters(65).Value = Global.System.DBNull.Value
            Else
                command.Parameters(65).Value = CType(TMP055,String)
            End If
            If (TMP056 Is Nothing) Then
                command.Parameters(66).Value = Global.System.DBNull.Value
            Else
                command.Parameters(66).Value = CType(TMP056,String)
            End If
            If (TMP057 Is Nothing) Then
                command.Parameters(67).Value = Global.System.DBNull.Value
            Else
                command.Parameters(67).Value = CType(TMP057,String)
            End If
            If (TMP058 Is Nothing) Then
                command.Parameters(68).Value = Global.System.DBNull.Value
            Else
                command.Parameters(68).Value = CType(TMP058,String)
            End If
            If (TMP059 Is Nothing) Then
                command.Parameters(69).Value = Global.System.DBNull.Value
            Else
                command.Parameters(69).Value = CType(TMP059,String)
            End If
            If (TMP060 Is Nothing) Then
                command.Parameters(70).Value = Global.System.DBNull.Value
            Else
                command.Parameters(70).Value = CType(TMP060,String)
            End If
            If (TMP061 Is Nothing) Then
                command.Parameters(71).Value = Global.System.DBNull.Value
            Else
                command.Parameters(71).Value = CType(TMP061,String)
            End If
            If (TMP062 Is Nothing) Then
                command.Parameters(72).Value = Global.System.DBNull.Value
            Else
                command.Parameters(72).Value = CType(TMP062,String)
            End If
            If (TMP063 Is Nothing) Then
                command.Parameters(73).Value = Global.System.DBNull.Value
            Else
                command.Parameters(73).Value = CType(TMP063,String)
            End If
            If (TMP064 Is Nothing) Then
                command.Parameters(74).Value = Global.System.DBNull.Value
            Else
                command.Parameters(74).Value = CType(TMP064,String)
            End If
            If (TMP065 Is Nothing) Then
                command.Parameters(75).Value = Global.System.DBNull.Value
            Else
                command.Parameters(75).Value = CType(TMP065,String)
            End If
            If (TMP066 Is Nothing) Then
                command.Parameters(76).Value = Global.System.DBNull.Value
            Else
                command.Parameters(76).Value = CType(TMP066,String)
            End If
            If (TMP067 Is Nothing) Then
                command.Parameters(77).Value = Global.System.DBNull.Value
            Else
                command.Parameters(77).Value = CType(TMP067,String)
            End If
            If (TMP068 Is Nothing) Then
                command.Parameters(78).Value = Global.System.DBNull.Value
            Else
                command.Parameters(78).Value = CType(TMP068,String)
            End If
            If (TMP069 Is Nothing) Then
                command.Parameters(79).Value = Global.System.DBNull.Value
            Else
                command.Parameters(79).Value = CType(TMP069,String)
            End If
            If (TMP070 Is Nothing) Then
                command.Parameters(80).Value = Global.System.DBNull.Value
            Else
                command.Parameters(80).Value = CType(TMP070,String)
            End If
            If (TMP071 Is Nothing) Then
                command.Parameters(81).Value = Global.System.DBNull.Value
            Else
                command.Parameters(81).Value = CType(TMP071,String)
            End If
            If (TMP072 Is Nothing) Then
                command.Parameters(82).Value = Global.System.DBNull.Value
            Else
                command.Parameters(82).Value = CType(TMP072,String)
            End If
            If (TMP073 Is Nothing) Then
                command.Parameters(83).Value = Global.System.DBNull.Value
            Else
                command.Parameters(83).Value = CType(TMP073,String)
            End If
            If (TMP074 Is Nothing) Then
                command.Parameters(84).Value = Global.System.DBNull.Value
            Else
                command.Parameters(84).Value = CType(TMP074,String)
            End If
            If (TMP075 Is Nothing) Then
                command.Parameters(85).Value = Global.System.DBNull.Value
            Else
                command.Parameters(85).Value = CType(TMP075,String)
            End If
            If (TMP076 Is Nothing) Then
                command.Parameters(86).Value = Global.System.DBNull.Value
            Else
                command.Parameters(86).Value = CType(TMP076,String)
            End If
            If (TMP077 Is Nothing) Then
                command.Parameters(87).Value = Global.System.DBNull.Value
            Else
                command.Parameters(87).Value = CType(TMP077,String)
            End If
            If (TMP078 Is Nothing) Then
                command.Parameters(88).Value = Global.System.DBNull.Value
            Else
                command.Parameters(88).Value = CType(TMP078,String)
            End If
            If (TMP079 Is Nothing) Then
                command.Parameters(89).Value = Global.System.DBNull.Value
            Else
                command.Parameters(89).Value = CType(TMP079,String)
            End If
            If (TMP080 Is Nothing) Then
                command.Parameters(90).Value = Global.System.DBNull.Value
            Else
                command.Parameters(90).Value = CType(TMP080,String)
            End If
            If (TMP081 Is Nothing) Then
                command.Parameters(91).Value = Global.System.DBNull.Value
            Else
                command.Parameters(91).Value = CType(TMP081,String)
            End If
            If (TMP082 Is Nothing) Then
                command.Parameters(92).Value = Global.System.DBNull.Value
            Else
                command.Parameters(92).Value = CType(TMP082,String)
            End If
            If (TMP083 Is Nothing) Then
                command.Parameters(93).Value = Global.System.DBNull.Value
            Else
                command.Parameters(93).Value = CType(TMP083,String)
            End If
            If (TMP084 Is Nothing) Then
                command.Parameters(94).Value = Global.System.DBNull.Value
            Else
                command.Parameters(94).Value = CType(TMP084,String)
            End If
            If (TMP085 Is Nothing) Then
                command.Parameters(95).Value = Global.System.DBNull.Value
            Else
                command.Parameters(95).Value = CType(TMP085,String)
            End If
            If (TMP086 Is Nothing) Then
                command.Parameters(96).Value = Global.System.DBNull.Value
            Else
                command.Parameters(96).Value = CType(TMP086,String)
            End If
            If (TMP087 Is Nothing) Then
                command.Parameters(97).Value = Global.System.DBNull.Value
            Else
                command.Parameters(97).Value = CType(TMP087,String)
            End If
            If (TMP088 Is Nothing) Then
                command.Parameters(98).Value = Global.System.DBNull.Value
            Else
                command.Parameters(98).Value = CType(TMP088,String)
            End If
            If (TMP089 Is Nothing) Then
                command.Parameters(99).Value = Global.System.DBNull.Value
            Else
                command.Parameters(99).Value = CType(TMP089,String)
            End If
            If (TMP090 Is Nothing) Then
                command.Parameters(100).Value = Global.System.DBNull.Value
            Else
                command.Parameters(100).Value = CType(TMP090,String)
            End If
            If (TMP091 Is Nothing) Then
                command.Parameters(101).Value = Global.System.DBNull.Value
            Else
                command.Parameters(101).Value = CType(TMP091,String)
            End If
            If (TMP092 Is Nothing) Then
                command.Parameters(102).Value = Global.System.DBNull.Value
            Else
                command.Parameters(102).Value = CType(TMP092,String)
            End If
            If (TMP093 Is Nothing) Then
                command.Parameters(103).Value = Global.System.DBNull.Value
            Else
                command.Parameters(103).Value = CType(TMP093,String)
            End If
            If (TMP094 Is Nothing) Then
                command.Parameters(104).Value = Global.System.DBNull.Value
            Else
                command.Parameters(104).Value = CType(TMP094,String)
            End If
            If (TMP095 Is Nothing) Then
                command.Parameters(105).Value = Global.System.DBNull.Value
            Else
                command.Parameters(105).Value = CType(TMP095,String)
            End If
            If (TMP096 Is Nothing) Then
                command.Parameters(106).Value = Global.System.DBNull.Value
            Else
                command.Parameters(106).Value = CType(TMP096,String)
            End If
            If (TMP097 Is Nothing) Then
                command.Parameters(107).Value = Global.System.DBNull.Value
            Else
                command.Parameters(107).Value = CType(TMP097,String)
            End If
            If (TMP098 Is Nothing) Then
                command.Parameters(108).Value = Global.System.DBNull.Value
            Else
                command.Parameters(108).Value = CType(TMP098,String)
            End If
            If (TMP099 Is Nothing) Then
                command.Parameters(109).Value = Global.System.DBNull.Value
            Else
                command.Parameters(109).Value = CType(TMP099,String)
            End If
            If (TMP100 Is Nothing) Then
                command.Parameters(110).Value = Global.System.DBNull.Value
            Else
                command.Parameters(110).Value = CType(TMP100,String)
            End If
            If (TMP101 Is Nothing) Then
                command.Parameters(111).Value = Global.System.DBNull.Value
            Else
                command.Parameters(111).Value = CType(TMP101,String)
            End If
            If (TMP102 Is Nothing) Then
                command.Parameters(112).Value = Global.System.DBNull.Value
            Else
                command.Parameters(112).Value = CType(TMP102,String)
            End If
            If (TMP103 Is Nothing) Then
                command.Parameters(113).Value = Global.System.DBNull.Value
            Else
                command.Parameters(113).Value = CType(TMP103,String)
            End If
            If (TMP104 Is Nothing) Then
                command.Parameters(114).Value = Global.System.DBNull.Value
            Else
                command.Parameters(114).Value = CType(TMP104,String)
            End If
            If (TMP105 Is Nothing) Then
                command.Parameters(115).Value = Global.System.DBNull.Value
            Else
                command.Parameters(115).Value = CType(TMP105,String)
            End If
            If (TMP106 Is Nothing) Then
                command.Parameters(116).Value = Global.System.DBNull.Value
            Else
                command.Parameters(116).Value = CType(TMP106,String)
            End If
            If (TMP107 Is Nothing) Then
                command.Parameters(117).Value = Global.System.DBNull.Value
            Else
                command.Parameters(117).Value = CType(TMP107,String)
            End If
            If (TMP108 Is Nothing) Then
                command.Parameters(118).Value = Global.System.DBNull.Value
            Else
                command.Parameters(118).Value = CType(TMP108,String)
            End If
            If (TMP109 Is Nothing) Then
                command.Parameters(119).Value = Global.System.DBNull.Value
            Else
                command.Parameters(119).Value = CType(TMP109,String)
            End If
            If (TMP110 Is Nothing) Then
                command.Parameters(120).Value = Global.System.DBNull.Value
            Else
                command.Parameters(120).Value = CType(TMP110,String)
            End If
            If (TMP111 Is Nothing) Then
                command.Parameters(121).Value = Global.System.DBNull.Value
            Else
                command.Parameters(121).Value = CType(TMP111,String)
            End If
            If (TMP112 Is Nothing) Then
                command.Parameters(122).Value = Global.System.DBNull.Value
            Else
                command.Parameters(122).Value = CType(TMP112,String)
            End If
            If (TMP113 Is Nothing) Then
                command.Parameters(123).Value = Global.System.DBNull.Value
            Else
                command.Parameters(123).Value = CType(TMP113,String)
            End If
            If (TMP114 Is Nothing) Then
                command.Parameters(124).Value = Global.System.DBNull.Value
            Else
                command.Parameters(124).Value = CType(TMP114,String)
            End If
            If (TMP115 Is Nothing) Then
                command.Parameters(125).Value = Global.System.DBNull.Value
            Else
                command.Parameters(125).Value = CType(TMP115,String)
            End If
            If (TMP116 Is Nothing) Then
                command.Parameters(126).Value = Global.System.DBNull.Value
            Else
                command.Parameters(126).Value = CType(TMP116,String)
            End If
            If (TMP117 Is Nothing) Then
                command.Parameters(127).Value = Global.System.DBNull.Value
            Else
                command.Parameters(127).Value = CType(TMP117,String)
            End If
            If (TMP118 Is Nothing) Then
                command.Parameters(128).Value = Global.System.DBNull.Value
            Else
                command.Parameters(128).Value = CType(TMP118,String)
            End If
            If (TMP119 Is Nothing) Then
                command.Parameters(129).Value = Global.System.DBNull.Value
            Else
                command.Parameters(129).Value = CType(TMP119,String)
            End If
            If (TMP120 Is Nothing) Then
                command.Parameters(130).Value = Global.System.DBNull.Value
            Else
                command.Parameters(130).Value = CType(TMP120,String)
            End If
            If (TMP121 Is Nothing) Then
                command.Parameters(131).Value = Global.System.DBNull.Value
            Else
                command.Parameters(131).Value = CType(TMP121,String)
            End If
            If (TMP122 Is Nothing) Then
                command.Parameters(132).Value = Global.System.DBNull.Value
            Else
                command.Parameters(132).Value = CType(TMP122,String)
            End If
            If (TMP123 Is Nothing) Then
                command.Parameters(133).Value = Global.System.DBNull.Value
            Else
                command.Parameters(133).Value = CType(TMP123,String)
            End If
            If (TMP124 Is Nothing) Then
                command.Parameters(134).Value = Global.System.DBNull.Value
            Else
                command.Parameters(134).Value = CType(TMP124,String)
            End If
            If (TMP125 Is Nothing) Then
                command.Parameters(135).Value = Global.System.DBNull.Value
            Else
                command.Parameters(135).Value = CType(TMP125,String)
            End If
            If (TMP126 Is Nothing) Then
                command.Parameters(136).Value = Global.System.DBNull.Value
            Else
                command.Parameters(136).Value = CType(TMP126,String)
            End If
            If (TMP127 Is Nothing) Then
                command.Parameters(137).Value = Global.System.DBNull.Value
            Else
                command.Parameters(137).Value = CType(TMP127,String)
            End If
            If (TMP128 Is Nothing) Then
                command.Parameters(138).Value = Global.System.DBNull.Value
            Else
                command.Parameters(138).Value = CType(TMP128,String)
            End If
            If (TMP129 Is Nothing) Then
                command.Parameters(139).Value = Global.System.DBNull.Value
            Else
                command.Parameters(139).Value = CType(TMP129,String)
            End If
            If (TMP130 Is Nothing) Then
                command.Parameters(140).Value = Global.System.DBNull.Value
            Else
                command.Parameters(140).Value = CType(TMP130,String)
            End If
            If (TMP131 Is Nothing) Then
                command.Parameters(141).Value = Global.System.DBNull.Value
            Else
                command.Parameters(141).Value = CType(TMP131,String)
            End If
            If (TMP132 Is Nothing) Then
                command.Parameters(142).Value = Global.System.DBNull.Value
            Else
                command.Parameters(142).Value = CType(TMP132,String)
            End If
            If (TMP133 Is Nothing) Then
                command.Parameters(143).Value = Global.System.DBNull.Value
            Else
                command.Parameters(143).Value = CType(TMP133,String)
            End If
            If (TMP134 Is Nothing) Then
                command.Parameters(144).Value = Global.System.DBNull.Value
            Else
                command.Parameters(144).Value = CType(TMP134,String)
            End If
            If (TMP135 Is Nothing) Then
                command.Parameters(145).Value = Global.System.DBNull.Value
            Else
                command.Parameters(145).Value = CType(TMP135,String)
            End If
            If (TMP136 Is Nothing) Then
                command.Parameters(146).Value = Global.System.DBNull.Value
            Else
                command.Parameters(146).Value = CType(TMP136,String)
            End If
            If (TMP137 Is Nothing) Then
                command.Parameters(147).Value = Global.System.DBNull.Value
            Else
                command.Parameters(147).Value = CType(TMP137,String)
            End If
            If (TMP138 Is Nothing) Then
                command.Parameters(148).Value = Global.System.DBNull.Value
            Else
                command.Parameters(148).Value = CType(TMP138,String)
            End If
            If (TMP139 Is Nothing) Then
                command.Parameters(149).Value = Global.System.DBNull.Value
            Else
                command.Parameters(149).Value = CType(TMP139,String)
            End If
            If (TMP140 Is Nothing) Then
                command.Parameters(150).Value = Global.System.DBNull.Value
            Else
                command.Parameters(150).Value = CType(TMP140,String)
            End If
            If (TMP141 Is Nothing) Then
                command.Parameters(151).Value = Global.System.DBNull.Value
            Else
                command.Parameters(151).Value = CType(TMP141,String)
            End If
            If (TMP142 Is Nothing) Then
                command.Parameters(152).Value = Global.System.DBNull.Value
            Else
                command.Parameters(152).Value = CType(TMP142,String)
            End If
            If (TMP143 Is Nothing) Then
                command.Parameters(153).Value = Global.System.DBNull.Value
            Else
                command.Parameters(153).Value = CType(TMP143,String)
            End If
            If (TMP144 Is Nothing) Then
                command.Parameters(154).Value = Global.System.DBNull.Value
            Else
                command.Parameters(154).Value = CType(TMP144,String)
            End If
            If (TMP145 Is Nothing) Then
                command.Parameters(155).Value = Global.System.DBNull.Value
            Else
                command.Parameters(155).Value = CType(TMP145,String)
            End If
            If (TMP146 Is Nothing) Then
                command.Parameters(156).Value = Global.System.DBNull.Value
            Else
                command.Parameters(156).Value = CType(TMP146,String)
            End If
            If (TMP147 Is Nothing) Then
                command.Parameters(157).Value = Global.System.DBNull.Value
            Else
                command.Parameters(157).Value = CType(TMP147,String)
            End If
            If (TMP148 Is Nothing) Then
                command.Parameters(158).Value = Global.System.DBNull.Value
            Else
                command.Parameters(158).Value = CType(TMP148,String)
            End If
            If (TMP149 Is Nothing) Then
                command.Parameters(159).Value = Global.System.DBNull.Value
            Else
                command.Parameters(159).Value = CType(TMP149,String)
            End If
            If (TMP150 Is Nothing) Then
                command.Parameters(160).Value = Global.System.DBNull.Value
            Else
                command.Parameters(160).Value = CType(TMP150,String)
            End If
            If (TMP151 Is Nothing) Then
                command.Parameters(161).Value = Global.System.DBNull.Value
            Else
                command.Parameters(161).Value = CType(TMP151,String)
            End If
            If (TMP152 Is Nothing) Then
                command.Parameters(162).Value = Global.System.DBNull.Value
            Else
                command.Parameters(162).Value = CType(TMP152,String)
            End If
            If (TMP153 Is Nothing) Then
                command.Parameters(163).Value = Global.System.DBNull.Value
            Else
                command.Parameters(163).Value = CType(TMP153,String)
            End If
            If (TMP154 Is Nothing) Then
                command.Parameters(164).Value = Global.System.DBNull.Value
            Else
                command.Parameters(164).Value = CType(TMP154,String)
            End If
            If (TMP155 Is Nothing) Then
                command.Parameters(165).Value = Global.System.DBNull.Value
            Else
                command.Parameters(165).Value = CType(TMP155,String)
            End If
            If (TMP156 Is Nothing) Then
                command.Parameters(166).Value = Global.System.DBNull.Value
            Else
                command.Parameters(166).Value = CType(TMP156,String)
            End If
            If (TMP157 Is Nothing) Then
                command.Parameters(167).Value = Global.System.DBNull.Value
            Else
                command.Parameters(167).Value = CType(TMP157,String)
            End If
            If (TMP158 Is Nothing) Then
                command.Parameters(168).Value = Global.System.DBNull.Value
            Else
                command.Parameters(168).Value = CType(TMP158,String)
            End If
            If (TMP159 Is Nothing) Then
                command.Parameters(169).Value = Global.System.DBNull.Value
            Else
                command.Parameters(169).Value = CType(TMP159,String)
            End If
            If (TMP160 Is Nothing) Then
                command.Parameters(170).Value = Global.System.DBNull.Value
            Else
                command.Parameters(170).Value = CType(TMP160,String)
            End If
            If (TMP161 Is Nothing) Then
                command.Parameters(171).Value = Global.System.DBNull.Value
            Else
                command.Parameters(171).Value = CType(TMP161,String)
            End If
            If (TMP162 Is Nothing) Then
                command.Parameters(172).Value = Global.System.DBNull.Value
            Else
                command.Parameters(172).Value = CType(TMP162,String)
            End If
            If (TMP163 Is Nothing) Then
                command.Parameters(173).Value = Global.System.DBNull.Value
            Else
                command.Parameters(173).Value = CType(TMP163,String)
            End If
            If (TMP164 Is Nothing) Then
                command.Parameters(174).Value = Global.System.DBNull.Value
            Else
                command.Parameters(174).Value = CType(TMP164,String)
            End If
            If (TMP165 Is Nothing) Then
                command.Parameters(175).Value = Global.System.DBNull.Value
            Else
                command.Parameters(175).Value = CType(TMP165,String)
            End If
            If (TMP166 Is Nothing) Then
                command.Parameters(176).Value = Global.System.DBNull.Value
            Else
                command.Parameters(176).Value = CType(TMP166,String)
            End If
            If (TMP167 Is Nothing) Then
                command.Parameters(177).Value = Global.System.DBNull.Value
            Else
                command.Parameters(177).Value = CType(TMP167,String)
            End If
            If (TMP168 Is Nothing) Then
                command.Parameters(178).Value = Global.System.DBNull.Value
            Else
                command.Parameters(178).Value = CType(TMP168,String)
            End If
            If (TMP169 Is Nothing) Then
                command.Parameters(179).Value = Global.System.DBNull.Value
            Else
                command.Parameters(179).Value = CType(TMP169,String)
            End If
            If (TMP170 Is Nothing) Then
                command.Parameters(180).Value = Global.System.DBNull.Value
            Else
                command.Parameters(180).Value = CType(TMP170,String)
            End If
            If (TMP171 Is Nothing) Then
                command.Parameters(181).Value = Global.System.DBNull.Value
            Else
                command.Parameters(181).Value = CType(TMP171,String)
            End If
            If (TMP172 Is Nothing) Then
                command.Parameters(182).Value = Global.System.DBNull.Value
            Else
                command.Parameters(182).Value = CType(TMP172,String)
            End If
            If (TMP173 Is Nothing) Then
                command.Parameters(183).Value = Global.System.DBNull.Value
            Else
                command.Parameters(183).Value = CType(TMP173,String)
            End If
            If (TMP174 Is Nothing) Then
                command.Parameters(184).Value = Global.System.DBNull.Value
            Else
                command.Parameters(184).Value = CType(TMP174,String)
            End If
            If (TMP175 Is Nothing) Then
                command.Parameters(185).Value = Global.System.DBNull.Value
            Else
                command.Parameters(185).Value = CType(TMP175,String)
            End If
            If (TMP176 Is Nothing) Then
                command.Parameters(186).Value = Global.System.DBNull.Value
            Else
                command.Parameters(186).Value = CType(TMP176,String)
            End If
            If (TMP177 Is Nothing) Then
                command.Parameters(187).Value = Global.System.DBNull.Value
            Else
                command.Parameters(187).Value = CType(TMP177,String)
            End If
            If (TMP178 Is Nothing) Then
                command.Parameters(188).Value = Global.System.DBNull.Value
            Else
                command.Parameters(188).Value = CType(TMP178,String)
            End If
            If (TMP179 Is Nothing) Then
                command.Parameters(189).Value = Global.System.DBNull.Value
            Else
                command.Parameters(189).Value = CType(TMP179,String)
            End If
            If (TMP180 Is Nothing) Then
                command.Parameters(190).Value = Global.System.DBNull.Value
            Else
                command.Parameters(190).Value = CType(TMP180,String)
            End If
            If (TMP181 Is Nothing) Then
                command.Parameters(191).Value = Global.System.DBNull.Value
            Else
                command.Parameters(191).Value = CType(TMP181,String)
            End If
            If (TMP182 Is Nothing) Then
                command.Parameters(192).Value = Global.System.DBNull.Value
            Else
                command.Parameters(192).Value = CType(TMP182,String)
            End If
            If (TMP183 Is Nothing) Then
                command.Parameters(193).Value = Global.System.DBNull.Value
            Else
                command.Parameters(193).Value = CType(TMP183,String)
            End If
            If (TMP184 Is Nothing) Then
                command.Parameters(194).Value = Global.System.DBNull.Value
            Else
                command.Parameters(194).Value = CType(TMP184,String)
            End If
            If (TMP185 Is Nothing) Then
                command.Parameters(195).Value = Global.System.DBNull.Value
            Else
                command.Parameters(195).Value = CType(TMP185,String)
            End If
            If (TMP186 Is Nothing) Then
                command.Parameters(196).Value = Global.System.DBNull.Value
            Else
                command.Parameters(196).Value = CType(TMP186,String)
            End If
            If (TMP187 Is Nothing) Then
                command.Parameters(197).Value = Global.System.DBNull.Value
            Else
                command.Parameters(197).Value = CType(TMP187,String)
            End If
            If (TMP188 Is Nothing) Then
                command.Parameters(198).Value = Global.System.DBNull.Value
            Else
                command.Parameters(198).Value = CType(TMP188,String)
            End If
            If (TMP189 Is Nothing) Then
                command.Parameters(199).Value = Global.System.DBNull.Value
            Else
                command.Parameters(199).Value = CType(TMP189,String)
            End If
            If (TMP190 Is Nothing) Then
                command.Parameters(200).Value = Global.System.DBNull.Value
            Else
                command.Parameters(200).Value = CType(TMP190,String)
            End If
            If (TMP191 Is Nothing) Then
                command.Parameters(201).Value = Global.System.DBNull.Value
            Else
                command.Parameters(201).Value = CType(TMP191,String)
            End If
            If (TMP192 Is Nothing) Then
                command.Parameters(202).Value = Global.System.DBNull.Value
            Else
                command.Parameters(202).Value = CType(TMP192,String)
            End If
            If (TMP193 Is Nothing) Then
                command.Parameters(203).Value = Global.System.DBNull.Value
            Else
                command.Parameters(203).Value = CType(TMP193,String)
            End If
            If (TMP194 Is Nothing) Then
                command.Parameters(204).Value = Global.System.DBNull.Value
            Else
                command.Parameters(204).Value = CType(TMP194,String)
            End If
            If (TMP195 Is Nothing) Then
                command.Parameters(205).Value = Global.System.DBNull.Value
            Else
                command.Parameters(205).Value = CType(TMP195,String)
            End If
            If (TMP196 Is Nothing) Then
                command.Parameters(206).Value = Global.System.DBNull.Value
            Else
                command.Parameters(206).Value = CType(TMP196,String)
            End If
            If (TMP197 Is Nothing) Then
                command.Parameters(207).Value = Global.System.DBNull.Value
            Else
                command.Parameters(207).Value = CType(TMP197,String)
            End If
            If (TMP198 Is Nothing) Then
                command.Parameters(208).Value = Global.System.DBNull.Value
            Else
                command.Parameters(208).Value = CType(TMP198,String)
            End If
            If (TMP199 Is Nothing) Then
                command.Parameters(209).Value = Global.System.DBNull.Value
            Else
                command.Parameters(209).Value = CType(TMP199,String)
            End If
            If (TMP200 Is Nothing) Then
                command.Parameters(210).Value = Global.System.DBNull.Value
            Else
                command.Parameters(210).Value = CType(TMP200,String)
            End If
            If (Note Is Nothing) Then
                command.Parameters(211).Value = Global.System.DBNull.Value
            Else
                command.Parameters(211).Value = CType(Note,String)
            End If
            If (t01.HasValue = true) Then
                command.Parameters(212).Value = CType(t01.Value,Boolean)
            Else
                command.Parameters(212).Value = Global.System.DBNull.Value
            End If
            If (t02.HasValue = true) Then
                command.Parameters(213).Value = CType(t02.Value,Boolean)
            Else
                command.Parameters(213).Value = Global.System.DBNull.Value
            End If
            If (t03.HasValue = true) Then
                command.Parameters(214).Value = CType(t03.Value,Boolean)
            Else
                command.Parameters(214).Value = Global.System.DBNull.Value
            End If
            If (t04.HasValue = true) Then
                command.Parameters(215).Value = CType(t04.Value,Boolean)
            Else
                command.Parameters(215).Value = Global.System.DBNull.Value
            End If
            If (t05.HasValue = true) Then
                command.Parameters(216).Value = CType(t05.Value,Boolean)
            Else
                command.Parameters(216).Value = Global.System.DBNull.Value
            End If
            If (t06.HasValue = true) Then
                command.Parameters(217).Value = CType(t06.Value,Boolean)
            Else
                command.Parameters(217).Value = Global.System.DBNull.Value
            End If
            If (t07.HasValue = true) Then
                command.Parameters(218).Value = CType(t07.Value,Boolean)
            Else
                command.Parameters(218).Value = Global.System.DBNull.Value
            End If
            If (t08.HasValue = true) Then
                command.Parameters(219).Value = CType(t08.Value,Boolean)
            Else
                command.Parameters(219).Value = Global.System.DBNull.Value
            End If
            If (t09.HasValue = true) Then
                command.Parameters(220).Value = CType(t09.Value,Boolean)
            Else
                command.Parameters(220).Value = Global.System.DBNull.Value
            End If
            If (t10.HasValue = true) Then
                command.Parameters(221).Value = CType(t10.Value,Boolean)
            Else
                command.Parameters(221).Value = Global.System.DBNull.Value
            End If
            If (t11.HasValue = true) Then
                command.Parameters(222).Value = CType(t11.Value,Boolean)
            Else
                command.Parameters(222).Value = Global.System.DBNull.Value
            End If
            If (t12.HasValue = true) Then
                command.Parameters(223).Value = CType(t12.Value,Boolean)
            Else
                command.Parameters(223).Value = Global.System.DBNull.Value
            End If
            If (t13.HasValue = true) Then
                command.Parameters(224).Value = CType(t13.Value,Boolean)
            Else
                command.Parameters(224).Value = Global.System.DBNull.Value
            End If
            If (t14.HasValue = true) Then
                command.Parameters(225).Value = CType(t14.Value,Boolean)
            Else
                command.Parameters(225).Value = Global.System.DBNull.Value
            End If
            If (t15.HasValue = true) Then
                command.Parameters(226).Value = CType(t15.Value,Boolean)
            Else
                command.Parameters(226).Value = Global.System.DBNull.Value
            End If
            If (t16.HasValue = true) Then
                command.Parameters(227).Value = CType(t16.Value,Boolean)
            Else
                command.Parameters(227).Value = Global.System.DBNull.Value
            End If
            If (t17.HasValue = true) Then
                command.Parameters(228).Value = CType(t17.Value,Boolean)
            Else
                command.Parameters(228).Value = Global.System.DBNull.Value
            End If
            If (t18.HasValue = true) Then
                command.Parameters(229).Value = CType(t18.Value,Boolean)
            Else
                command.Parameters(229).Value = Global.System.DBNull.Value
            End If
            If (t19.HasValue = true) Then
                command.Parameters(230).Value = CType(t19.Value,Boolean)
            Else
                command.Parameters(230).Value = Global.System.DBNull.Value
            End If
            If (t20.HasValue = true) Then
                command.Parameters(231).Value = CType(t20.Value,Boolean)
            Else
                command.Parameters(231).Value = Global.System.DBNull.Value
            End If
            If (t21.HasValue = true) Then
                command.Parameters(232).Value = CType(t21.Value,Boolean)
            Else
                command.Parameters(232).Value = Global.System.DBNull.Value
            End If
            If (t22.HasValue = true) Then
                command.Parameters(233).Value = CType(t22.Value,Boolean)
            Else
                command.Parameters(233).Value = Global.System.DBNull.Value
            End If
            If (t23.HasValue = true) Then
                command.Parameters(234).Value = CType(t23.Value,Boolean)
            Else
                command.Parameters(234).Value = Global.System.DBNull.Value
            End If
            If (t24.HasValue = true) Then
                command.Parameters(235).Value = CType(t24.Value,Boolean)
            Else
                command.Parameters(235).Value = Global.System.DBNull.Value
            End If
            If (t25.HasValue = true) Then
                command.Parameters(236).Value = CType(t25.Value,Boolean)
            Else
                command.Parameters(236).Value = Global.System.DBNull.Value
            End If
            If (t26.HasValue = true) Then
                command.Parameters(237).Value = CType(t26.Value,Boolean)
            Else
                command.Parameters(237).Value = Global.System.DBNull.Value
            End If
            If (t27.HasValue = true) Then
                command.Parameters(238).Value = CType(t27.Value,Boolean)
            Else
                command.Parameters(238).Value = Global.System.DBNull.Value
            End If
            If (t28.HasValue = true) Then
                command.Parameters(239).Value = CType(t28.Value,Boolean)
            Else
                command.Parameters(239).Value = Global.System.DBNull.Value
            End If
            If (t29.HasValue = true) Then
                command.Parameters(240).Value = CType(t29.Value,Boolean)
            Else
                command.Parameters(240).Value = Global.System.DBNull.Value
            End If
            If (t30.HasValue = true) Then
                command.Parameters(241).Value = CType(t30.Value,Boolean)
            Else
                command.Parameters(241).Value = Global.System.DBNull.Value
            End If
            If (n01.HasValue = true) Then
                command.Parameters(242).Value = CType(n01.Value,Double)
            Else
                command.Parameters(242).Value = Global.System.DBNull.Value
            End If
            If (n02.HasValue = true) Then
                command.Parameters(243).Value = CType(n02.Value,Double)
            Else
                command.Parameters(243).Value = Global.System.DBNull.Value
            End If
            If (n03.HasValue = true) Then
                command.Parameters(244).Value = CType(n03.Value,Double)
            Else
                command.Parameters(244).Value = Global.System.DBNull.Value
            End If
            If (n04.HasValue = true) Then
                command.Parameters(245).Value = CType(n04.Value,Double)
            Else
                command.Parameters(245).Value = Global.System.DBNull.Value
            End If
            If (n05.HasValue = true) Then
                command.Parameters(246).Value = CType(n05.Value,Double)
            Else
                command.Parameters(246).Value = Global.System.DBNull.Value
            End If
            If (n06.HasValue = true) Then
                command.Parameters(247).Value = CType(n06.Value,Double)
            Else
                command.Parameters(247).Value = Global.System.DBNull.Value
            End If
            If (n07.HasValue = true) Then
                command.Parameters(248).Value = CType(n07.Value,Double)
            Else
                command.Parameters(248).Value = Global.System.DBNull.Value
            End If
            If (n08.HasValue = true) Then
                command.Parameters(249).Value = CType(n08.Value,Double)
            Else
                command.Parameters(249).Value = Global.System.DBNull.Value
            End If
            If (n09.HasValue = true) Then
                command.Parameters(250).Value = CType(n09.Value,Double)
            Else
                command.Parameters(250).Value = Global.System.DBNull.Value
            End If
            If (n10.HasValue = true) Then
                command.Parameters(251).Value = CType(n10.Value,Double)
            Else
                command.Parameters(251).Value = Global.System.DBNull.Value
            End If
            If (n11.HasValue = true) Then
                command.Parameters(252).Value = CType(n11.Value,Double)
            Else
                command.Parameters(252).Value = Global.System.DBNull.Value
            End If
            If (n12.HasValue = true) Then
                command.Parameters(253).Value = CType(n12.Value,Double)
            Else
                command.Parameters(253).Value = Global.System.DBNull.Value
            End If
            If (n13.HasValue = true) Then
                command.Parameters(254).Value = CType(n13.Value,Double)
            Else
                command.Parameters(254).Value = Global.System.DBNull.Value
            End If
            If (n14.HasValue = true) Then
                command.Parameters(255).Value = CType(n14.Value,Double)
            Else
                command.Parameters(255).Value = Global.System.DBNull.Value
            End If
            If (n15.HasValue = true) Then
                command.Parameters(256).Value = CType(n15.Value,Double)
            Else
                command.Parameters(256).Value = Global.System.DBNull.Value
            End If
            If (Logo Is Nothing) Then
                command.Parameters(257).Value = Global.System.DBNull.Value
            Else
                command.Parameters(257).Value = CType(Logo,Byte())
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
End Namespace
