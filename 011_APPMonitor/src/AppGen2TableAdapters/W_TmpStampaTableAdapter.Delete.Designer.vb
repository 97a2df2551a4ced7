Namespace AppGen2TableAdapters

    Partial Public Class W_TmpStampaTableAdapter
        Inherits Global.System.ComponentModel.Component

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Overloads Overridable Function Delete(ByVal Original_IDUtente As Integer, ByVal Original_IDRiga As Long, ByVal Original_CodErogante As Global.System.Nullable(Of Integer), ByVal Original_CodDipendente As Global.System.Nullable(Of Integer), ByVal Original_Pagina As Global.System.Nullable(Of Integer), ByVal Original_Modello As Global.System.Nullable(Of Integer), ByVal Original_Quadro As Global.System.Nullable(Of Integer), ByVal Original_Livello1 As String, ByVal Original_Livello2 As String, ByVal Original_Livello3 As String, ByVal Original_TipoOrdinamento As String, ByVal Original_Ordinamento As String, ByVal Original_TMP001 As String, ByVal Original_TMP002 As String, ByVal Original_TMP003 As String, ByVal Original_TMP004 As String, ByVal Original_TMP005 As String, ByVal Original_TMP006 As String, ByVal Original_TMP007 As String, ByVal Original_TMP008 As String, ByVal Original_TMP009 As String, ByVal Original_TMP010 As String, ByVal Original_TMP011 As String, ByVal Original_TMP012 As String, ByVal Original_TMP013 As String, ByVal Original_TMP014 As String, ByVal Original_TMP015 As String, ByVal Original_TMP016 As String, ByVal Original_TMP017 As String, ByVal Original_TMP018 As String, ByVal Original_TMP019 As String, ByVal Original_TMP020 As String, ByVal Original_TMP021 As String, ByVal Original_TMP022 As String, ByVal Original_TMP023 As String, ByVal Original_TMP024 As String, ByVal Original_TMP025 As String, ByVal Original_TMP026 As String, ByVal Original_TMP027 As String, ByVal Original_TMP028 As String, ByVal Original_TMP029 As String, ByVal Original_TMP030 As String, ByVal Original_TMP031 As String, ByVal Original_TMP032 As String, ByVal Original_TMP033 As String, ByVal Original_TMP034 As String, ByVal Original_TMP035 As String, ByVal Original_TMP036 As String, ByVal Original_TMP037 As String, ByVal Original_TMP038 As String, ByVal Original_TMP039 As String, ByVal Original_TMP040 As String, ByVal Original_TMP041 As String, ByVal Original_TMP042 As String, ByVal Original_TMP043 As String, ByVal Original_TMP044 As String, ByVal Original_TMP045 As String, ByVal Original_TMP046 As String, ByVal Original_TMP047 As String, ByVal Original_TMP048 As String, ByVal Original_TMP049 As String, ByVal Original_TMP050 As String, ByVal Original_TMP051 As String, ByVal Original_TMP052 As String, ByVal Original_TMP053 As String, ByVal Original_TMP054 As String, ByVal Original_TMP055 As String, ByVal Original_TMP056 As String, ByVal Original_TMP057 As String, ByVal Original_TMP058 As String, ByVal Original_TMP059 As String, ByVal Original_TMP060 As String, ByVal Original_TMP061 As String, ByVal Original_TMP062 As String, ByVal Original_TMP063 As String, ByVal Original_TMP064 As String, ByVal Original_TMP065 As String, ByVal Original_TMP066 As String, ByVal Original_TMP067 As String, ByVal Original_TMP068 As String, ByVal Original_TMP069 As String, ByVal Original_TMP070 As String, ByVal Original_TMP071 As String, ByVal Original_TMP072 As String, ByVal Original_TMP073 As String, ByVal Original_TMP074 As String, ByVal Original_TMP075 As String, ByVal Original_TMP076 As String, ByVal Original_TMP077 As String, ByVal Original_TMP078 As String, ByVal Original_TMP079 As String, ByVal Original_TMP080 As String, ByVal Original_TMP081 As String, ByVal Original_TMP082 As String, ByVal Original_TMP083 As String, ByVal Original_TMP084 As String, ByVal Original_TMP085 As String, ByVal Original_TMP086 As String, ByVal Original_TMP087 As String, ByVal Original_TMP088 As String, ByVal Original_TMP089 As String, ByVal Original_TMP090 As String, ByVal Original_TMP091 As String, ByVal Original_TMP092 As String, ByVal Original_TMP093 As String, ByVal Original_TMP094 As String, ByVal Original_TMP095 As String, ByVal Original_TMP096 As String, ByVal Original_TMP097 As String, ByVal Original_TMP098 As String, ByVal Original_TMP099 As String, ByVal Original_TMP100 As String, ByVal Original_TMP101 As String, ByVal Original_TMP102 As String, ByVal Original_TMP103 As String, ByVal Original_TMP104 As String, ByVal Original_TMP105 As String, ByVal Original_TMP106 As String, ByVal Original_TMP107 As String, ByVal Original_TMP108 As String, ByVal Original_TMP109 As String, ByVal Original_TMP110 As String, ByVal Original_TMP111 As String, ByVal Original_TMP112 As String, ByVal Original_TMP113 As String, ByVal Original_TMP114 As String, ByVal Original_TMP115 As String, ByVal Original_TMP116 As String, ByVal Original_TMP117 As String, ByVal Original_TMP118 As String, ByVal Original_TMP119 As String, ByVal Original_TMP120 As String, ByVal Original_TMP121 As String, ByVal Original_TMP122 As String, ByVal Original_TMP123 As String, ByVal Original_TMP124 As String, ByVal Original_TMP125 As String, ByVal Original_TMP126 As String, ByVal Original_TMP127 As String, ByVal Original_TMP128 As String, ByVal Original_TMP129 As String, ByVal Original_TMP130 As String, ByVal Original_TMP131 As String, ByVal Original_TMP132 As String, ByVal Original_TMP133 As String, ByVal Original_TMP134 As String, ByVal Original_TMP135 As String, ByVal Original_TMP136 As String, ByVal Original_TMP137 As String, ByVal Original_TMP138 As String, ByVal Original_TMP139 As String, ByVal Original_TMP140 As String, ByVal Original_TMP141 As String, ByVal Original_TMP142 As String, ByVal Original_TMP143 As String, ByVal Original_TMP144 As String, ByVal Original_TMP145 As String, ByVal Original_TMP146 As String, ByVal Original_TMP147 As String, ByVal Original_TMP148 As String, ByVal Original_TMP149 As String, ByVal Original_TMP150 As String, ByVal Original_TMP151 As String, ByVal Original_TMP152 As String, ByVal Original_TMP153 As String, ByVal Original_TMP154 As String, ByVal Original_TMP155 As String, ByVal Original_TMP156 As String, ByVal Original_TMP157 As String, ByVal Original_TMP158 As String, ByVal Original_TMP159 As String, ByVal Original_TMP160 As String, ByVal Original_TMP161 As String, ByVal Original_TMP162 As String, ByVal Original_TMP163 As String, ByVal Original_TMP164 As String, ByVal Original_TMP165 As String, ByVal Original_TMP166 As String, ByVal Original_TMP167 As String, ByVal Original_TMP168 As String, ByVal Original_TMP169 As String, ByVal Original_TMP170 As String, ByVal Original_TMP171 As String, ByVal Original_TMP172 As String, ByVal Original_TMP173 As String, ByVal Original_TMP174 As String, ByVal Original_TMP175 As String, ByVal Original_TMP176 As String, ByVal Original_TMP177 As String, ByVal Original_TMP178 As String, ByVal Original_TMP179 As String, ByVal Original_TMP180 As String, ByVal Original_TMP181 As String, ByVal Original_TMP182 As String, ByVal Original_TMP183 As String, ByVal Original_TMP184 As String, ByVal Original_TMP185 As String, ByVal Original_TMP186 As String, ByVal Original_TMP187 As String, ByVal Original_TMP188 As String, ByVal Original_TMP189 As String, ByVal Original_TMP190 As String, ByVal Original_TMP191 As String, ByVal Original_TMP192 As String, ByVal Original_TMP193 As String, ByVal Original_TMP194 As String, ByVal Original_TMP195 As String, ByVal Original_TMP196 As String, ByVal Original_TMP197 As String, ByVal Original_TMP198 As String, ByVal Original_TMP199 As String, ByVal Original_TMP200 As String, ByVal Original_t01 As Global.System.Nullable(Of Boolean), ByVal Original_t02 As Global.System.Nullable(Of Boolean), ByVal Original_t03 As Global.System.Nullable(Of Boolean), ByVal Original_t04 As Global.System.Nullable(Of Boolean), ByVal Original_t05 As Global.System.Nullable(Of Boolean), ByVal Original_t06 As Global.System.Nullable(Of Boolean), ByVal Original_t07 As Global.System.Nullable(Of Boolean), ByVal Original_t08 As Global.System.Nullable(Of Boolean), ByVal Original_t09 As Global.System.Nullable(Of Boolean), ByVal Original_t10 As Global.System.Nullable(Of Boolean), ByVal Original_t11 As Global.System.Nullable(Of Boolean), ByVal Original_t12 As Global.System.Nullable(Of Boolean), ByVal Original_t13 As Global.System.Nullable(Of Boolean), ByVal Original_t14 As Global.System.Nullable(Of Boolean), ByVal Original_t15 As Global.System.Nullable(Of Boolean), ByVal Original_t16 As Global.System.Nullable(Of Boolean), ByVal Original_t17 As Global.System.Nullable(Of Boolean), ByVal Original_t18 As Global.System.Nullable(Of Boolean), ByVal Original_t19 As Global.System.Nullable(Of Boolean), ByVal Original_t20 As Global.System.Nullable(Of Boolean), ByVal Original_t21 As Global.System.Nullable(Of Boolean), ByVal Original_t22 As Global.System.Nullable(Of Boolean), ByVal Original_t23 As Global.System.Nullable(Of Boolean), ByVal Original_t24 As Global.System.Nullable(Of Boolean), ByVal Original_t25 As Global.System.Nullable(Of Boolean), ByVal Original_t26 As Global.System.Nullable(Of Boolean), ByVal Original_t27 As Global.System.Nullable(Of Boolean), ByVal Original_t28 As Global.System.Nullable(Of Boolean), ByVal Original_t29 As Global.System.Nullable(Of Boolean), ByVal Original_t30 As Global.System.Nullable(Of Boolean), ByVal Original_n01 As Global.System.Nullable(Of Double), ByVal Original_n02 As Global.System.Nullable(Of Double), ByVal Original_n03 As Global.System.Nullable(Of Double), ByVal Original_n04 As Global.System.Nullable(Of Double), ByVal Original_n05 As Global.System.Nullable(Of Double), ByVal Original_n06 As Global.System.Nullable(Of Double), ByVal Original_n07 As Global.System.Nullable(Of Double), ByVal Original_n08 As Global.System.Nullable(Of Double), ByVal Original_n09 As Global.System.Nullable(Of Double), ByVal Original_n10 As Global.System.Nullable(Of Double), ByVal Original_n11 As Global.System.Nullable(Of Double), ByVal Original_n12 As Global.System.Nullable(Of Double), ByVal Original_n13 As Global.System.Nullable(Of Double), ByVal Original_n14 As Global.System.Nullable(Of Double), ByVal Original_n15 As Global.System.Nullable(Of Double)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_IDUtente, Integer)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_IDRiga, Long)
            If (Original_CodErogante.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_CodErogante.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Original_CodDipendente.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_CodDipendente.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Original_Pagina.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_Pagina.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Original_Modello.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_Modello.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Original_Quadro.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_Quadro.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Original_Livello1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_Livello1, String)
            End If
            If (Original_Livello2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_Livello2, String)
            End If
            If (Original_Livello3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_Livello3, String)
            End If
            If (Original_TipoOrdinamento Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_TipoOrdinamento, String)
            End If
            If (Original_Ordinamento Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_Ordinamento, String)
            End If
            If (Original_TMP001 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_TMP001, String)
            End If
            If (Original_TMP002 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_TMP002, String)
            End If
            If (Original_TMP003 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(Original_TMP003, String)
            End If
            If (Original_TMP004 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(Original_TMP004, String)
            End If
            If (Original_TMP005 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(Original_TMP005, String)
            End If
            If (Original_TMP006 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_TMP006, String)
            End If
            If (Original_TMP007 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(Original_TMP007, String)
            End If
            If (Original_TMP008 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(Original_TMP008, String)
            End If
            If (Original_TMP009 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(Original_TMP009, String)
            End If
            If (Original_TMP010 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(Original_TMP010, String)
            End If
            If (Original_TMP011 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(Original_TMP011, String)
            End If
            If (Original_TMP012 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(Original_TMP012, String)
            End If
            If (Original_TMP013 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(Original_TMP013, String)
            End If
            If (Original_TMP014 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(Original_TMP014, String)
            End If
            If (Original_TMP015 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(Original_TMP015, String)
            End If
            If (Original_TMP016 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(Original_TMP016, String)
            End If
            If (Original_TMP017 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(Original_TMP017, String)
            End If
            If (Original_TMP018 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(Original_TMP018, String)
            End If
            If (Original_TMP019 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(Original_TMP019, String)
            End If
            If (Original_TMP020 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(Original_TMP020, String)
            End If
            If (Original_TMP021 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(Original_TMP021, String)
            End If
            If (Original_TMP022 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(Original_TMP022, String)
            End If
            If (Original_TMP023 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(Original_TMP023, String)
            End If
            If (Original_TMP024 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(69).Value = CType(Original_TMP024, String)
            End If
            If (Original_TMP025 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(70).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(70).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(71).Value = CType(Original_TMP025, String)
            End If
            If (Original_TMP026 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(72).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(72).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(73).Value = CType(Original_TMP026, String)
            End If
            If (Original_TMP027 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(74).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(74).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(75).Value = CType(Original_TMP027, String)
            End If
            If (Original_TMP028 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(76).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(76).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(77).Value = CType(Original_TMP028, String)
            End If
            If (Original_TMP029 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(78).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(78).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(79).Value = CType(Original_TMP029, String)
            End If
            If (Original_TMP030 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(80).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(80).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(81).Value = CType(Original_TMP030, String)
            End If
            If (Original_TMP031 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(82).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(82).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(83).Value = CType(Original_TMP031, String)
            End If
            If (Original_TMP032 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(84).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(84).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(85).Value = CType(Original_TMP032, String)
            End If
            If (Original_TMP033 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(86).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(86).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(87).Value = CType(Original_TMP033, String)
            End If
            If (Original_TMP034 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(88).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(88).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(89).Value = CType(Original_TMP034, String)
            End If
            If (Original_TMP035 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(90).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(90).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(91).Value = CType(Original_TMP035, String)
            End If
            If (Original_TMP036 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(92).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(92).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(93).Value = CType(Original_TMP036, String)
            End If
            If (Original_TMP037 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(94).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(94).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(95).Value = CType(Original_TMP037, String)
            End If
            If (Original_TMP038 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(96).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(96).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(97).Value = CType(Original_TMP038, String)
            End If
            If (Original_TMP039 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(98).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(98).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(99).Value = CType(Original_TMP039, String)
            End If
            If (Original_TMP040 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(100).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(100).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(101).Value = CType(Original_TMP040, String)
            End If
            If (Original_TMP041 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(102).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(102).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(103).Value = CType(Original_TMP041, String)
            End If
            If (Original_TMP042 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(104).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(104).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(105).Value = CType(Original_TMP042, String)
            End If
            If (Original_TMP043 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(106).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(106).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(107).Value = CType(Original_TMP043, String)
            End If
            If (Original_TMP044 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(108).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(108).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(109).Value = CType(Original_TMP044, String)
            End If
            If (Original_TMP045 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(110).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(110).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(111).Value = CType(Original_TMP045, String)
            End If
            If (Original_TMP046 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(112).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(112).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(113).Value = CType(Original_TMP046, String)
            End If
            If (Original_TMP047 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(114).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(114).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(115).Value = CType(Original_TMP047, String)
            End If
            If (Original_TMP048 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(116).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(116).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(117).Value = CType(Original_TMP048, String)
            End If
            If (Original_TMP049 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(118).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(118).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(119).Value = CType(Original_TMP049, String)
            End If
            If (Original_TMP050 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(120).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(120).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(121).Value = CType(Original_TMP050, String)
            End If
            If (Original_TMP051 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(122).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(122).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(123).Value = CType(Original_TMP051, String)
            End If
            If (Original_TMP052 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(124).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(124).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(125).Value = CType(Original_TMP052, String)
            End If
            If (Original_TMP053 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(126).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(126).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(127).Value = CType(Original_TMP053, String)
            End If
            If (Original_TMP054 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(128).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(128).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(129).Value = CType(Original_TMP054, String)
            End If
            If (Original_TMP055 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(130).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(130).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(131).Value = CType(Original_TMP055, String)
            End If
            If (Original_TMP056 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(132).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(132).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(133).Value = CType(Original_TMP056, String)
            End If
            If (Original_TMP057 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(134).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(134).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(135).Value = CType(Original_TMP057, String)
            End If
            If (Original_TMP058 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(136).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(136).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(137).Value = CType(Original_TMP058, String)
            End If
            If (Original_TMP059 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(138).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(138).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(139).Value = CType(Original_TMP059, String)
            End If
            If (Original_TMP060 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(140).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(141).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(140).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(141).Value = CType(Original_TMP060, String)
            End If
            If (Original_TMP061 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(142).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(143).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(142).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(143).Value = CType(Original_TMP061, String)
            End If
            If (Original_TMP062 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(144).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(144).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(145).Value = CType(Original_TMP062, String)
            End If
            If (Original_TMP063 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(146).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(146).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(147).Value = CType(Original_TMP063, String)
            End If
            If (Original_TMP064 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(148).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(148).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(149).Value = CType(Original_TMP064, String)
            End If
            If (Original_TMP065 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(150).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(151).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(150).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(151).Value = CType(Original_TMP065, String)
            End If
            If (Original_TMP066 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(152).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(152).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(153).Value = CType(Original_TMP066, String)
            End If
            If (Original_TMP067 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(154).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(155).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(154).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(155).Value = CType(Original_TMP067, String)
            End If
            If (Original_TMP068 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(156).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(157).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(156).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(157).Value = CType(Original_TMP068, String)
            End If
            If (Original_TMP069 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(158).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(158).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(159).Value = CType(Original_TMP069, String)
            End If
            If (Original_TMP070 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(160).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(161).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(160).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(161).Value = CType(Original_TMP070, String)
            End If
            If (Original_TMP071 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(162).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(163).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(162).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(163).Value = CType(Original_TMP071, String)
            End If
            If (Original_TMP072 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(164).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(164).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(165).Value = CType(Original_TMP072, String)
            End If
            If (Original_TMP073 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(166).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(167).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(166).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(167).Value = CType(Original_TMP073, String)
            End If
            If (Original_TMP074 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(168).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(169).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(168).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(169).Value = CType(Original_TMP074, String)
            End If
            If (Original_TMP075 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(170).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(171).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(170).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(171).Value = CType(Original_TMP075, String)
            End If
            If (Original_TMP076 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(172).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(173).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(172).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(173).Value = CType(Original_TMP076, String)
            End If
            If (Original_TMP077 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(174).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(175).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(174).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(175).Value = CType(Original_TMP077, String)
            End If
            If (Original_TMP078 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(176).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(177).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(176).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(177).Value = CType(Original_TMP078, String)
            End If
            If (Original_TMP079 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(178).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(179).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(178).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(179).Value = CType(Original_TMP079, String)
            End If
            If (Original_TMP080 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(180).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(181).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(180).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(181).Value = CType(Original_TMP080, String)
            End If
            If (Original_TMP081 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(182).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(183).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(182).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(183).Value = CType(Original_TMP081, String)
            End If
            If (Original_TMP082 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(184).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(185).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(184).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(185).Value = CType(Original_TMP082, String)
            End If
            If (Original_TMP083 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(186).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(187).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(186).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(187).Value = CType(Original_TMP083, String)
            End If
            If (Original_TMP084 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(188).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(189).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(188).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(189).Value = CType(Original_TMP084, String)
            End If
            If (Original_TMP085 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(190).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(191).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(190).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(191).Value = CType(Original_TMP085, String)
            End If
            If (Original_TMP086 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(192).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(193).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(192).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(193).Value = CType(Original_TMP086, String)
            End If
            If (Original_TMP087 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(194).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(195).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(194).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(195).Value = CType(Original_TMP087, String)
            End If
            If (Original_TMP088 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(196).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(197).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(196).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(197).Value = CType(Original_TMP088, String)
            End If
            If (Original_TMP089 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(198).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(199).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(198).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(199).Value = CType(Original_TMP089, String)
            End If
            If (Original_TMP090 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(200).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(201).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(200).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(201).Value = CType(Original_TMP090, String)
            End If
            If (Original_TMP091 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(202).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(203).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(202).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(203).Value = CType(Original_TMP091, String)
            End If
            If (Original_TMP092 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(204).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(205).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(204).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(205).Value = CType(Original_TMP092, String)
            End If
            If (Original_TMP093 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(206).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(207).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(206).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(207).Value = CType(Original_TMP093, String)
            End If
            If (Original_TMP094 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(208).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(209).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(208).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(209).Value = CType(Original_TMP094, String)
            End If
            If (Original_TMP095 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(210).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(211).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(210).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(211).Value = CType(Original_TMP095, String)
            End If
            If (Original_TMP096 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(212).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(213).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(212).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(213).Value = CType(Original_TMP096, String)
            End If
            If (Original_TMP097 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(214).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(215).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(214).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(215).Value = CType(Original_TMP097, String)
            End If
            If (Original_TMP098 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(216).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(217).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(216).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(217).Value = CType(Original_TMP098, String)
            End If
            If (Original_TMP099 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(218).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(219).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(218).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(219).Value = CType(Original_TMP099, String)
            End If
            If (Original_TMP100 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(220).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(221).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(220).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(221).Value = CType(Original_TMP100, String)
            End If
            If (Original_TMP101 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(222).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(223).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(222).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(223).Value = CType(Original_TMP101, String)
            End If
            If (Original_TMP102 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(224).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(225).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(224).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(225).Value = CType(Original_TMP102, String)
            End If
            If (Original_TMP103 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(226).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(227).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(226).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(227).Value = CType(Original_TMP103, String)
            End If
            If (Original_TMP104 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(228).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(229).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(228).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(229).Value = CType(Original_TMP104, String)
            End If
            If (Original_TMP105 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(230).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(231).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(230).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(231).Value = CType(Original_TMP105, String)
            End If
            If (Original_TMP106 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(232).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(233).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(232).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(233).Value = CType(Original_TMP106, String)
            End If
            If (Original_TMP107 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(234).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(235).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(234).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(235).Value = CType(Original_TMP107, String)
            End If
            If (Original_TMP108 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(236).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(237).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(236).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(237).Value = CType(Original_TMP108, String)
            End If
            If (Original_TMP109 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(238).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(239).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(238).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(239).Value = CType(Original_TMP109, String)
            End If
            If (Original_TMP110 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(240).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(241).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(240).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(241).Value = CType(Original_TMP110, String)
            End If
            If (Original_TMP111 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(242).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(243).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(242).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(243).Value = CType(Original_TMP111, String)
            End If
            If (Original_TMP112 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(244).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(245).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(244).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(245).Value = CType(Original_TMP112, String)
            End If
            If (Original_TMP113 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(246).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(247).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(246).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(247).Value = CType(Original_TMP113, String)
            End If
            If (Original_TMP114 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(248).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(249).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(248).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(249).Value = CType(Original_TMP114, String)
            End If
            If (Original_TMP115 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(250).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(251).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(250).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(251).Value = CType(Original_TMP115, String)
            End If
            If (Original_TMP116 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(252).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(253).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(252).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(253).Value = CType(Original_TMP116, String)
            End If
            If (Original_TMP117 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(254).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(255).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(254).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(255).Value = CType(Original_TMP117, String)
            End If
            If (Original_TMP118 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(256).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(257).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(256).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(257).Value = CType(Original_TMP118, String)
            End If
            If (Original_TMP119 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(258).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(259).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(258).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(259).Value = CType(Original_TMP119, String)
            End If
            If (Original_TMP120 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(260).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(261).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(260).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(261).Value = CType(Original_TMP120, String)
            End If
            If (Original_TMP121 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(262).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(263).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(262).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(263).Value = CType(Original_TMP121, String)
            End If
            If (Original_TMP122 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(264).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(265).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(264).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(265).Value = CType(Original_TMP122, String)
            End If
            If (Original_TMP123 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(266).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(267).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(266).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(267).Value = CType(Original_TMP123, String)
            End If
            If (Original_TMP124 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(268).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(269).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(268).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(269).Value = CType(Original_TMP124, String)
            End If
            If (Original_TMP125 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(270).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(271).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(270).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(271).Value = CType(Original_TMP125, String)
            End If
            If (Original_TMP126 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(272).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(273).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(272).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(273).Value = CType(Original_TMP126, String)
            End If
            If (Original_TMP127 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(274).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(275).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(274).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(275).Value = CType(Original_TMP127, String)
            End If
            If (Original_TMP128 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(276).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(277).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(276).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(277).Value = CType(Original_TMP128, String)
            End If
            If (Original_TMP129 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(278).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(279).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(278).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(279).Value = CType(Original_TMP129, String)
            End If
            If (Original_TMP130 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(280).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(281).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(280).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(281).Value = CType(Original_TMP130, String)
            End If
            If (Original_TMP131 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(282).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(283).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(282).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(283).Value = CType(Original_TMP131, String)
            End If
            If (Original_TMP132 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(284).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(285).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(284).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(285).Value = CType(Original_TMP132, String)
            End If
            If (Original_TMP133 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(286).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(287).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(286).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(287).Value = CType(Original_TMP133, String)
            End If
            If (Original_TMP134 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(288).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(289).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(288).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(289).Value = CType(Original_TMP134, String)
            End If
            If (Original_TMP135 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(290).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(291).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(290).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(291).Value = CType(Original_TMP135, String)
            End If
            If (Original_TMP136 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(292).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(293).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(292).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(293).Value = CType(Original_TMP136, String)
            End If
            If (Original_TMP137 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(294).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(295).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(294).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(295).Value = CType(Original_TMP137, String)
            End If
            If (Original_TMP138 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(296).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(297).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(296).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(297).Value = CType(Original_TMP138, String)
            End If
            If (Original_TMP139 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(298).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(299).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(298).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(299).Value = CType(Original_TMP139, String)
            End If
            If (Original_TMP140 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(300).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(301).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(300).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(301).Value = CType(Original_TMP140, String)
            End If
            If (Original_TMP141 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(302).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(303).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(302).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(303).Value = CType(Original_TMP141, String)
            End If
            If (Original_TMP142 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(304).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(305).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(304).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(305).Value = CType(Original_TMP142, String)
            End If
            If (Original_TMP143 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(306).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(307).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(306).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(307).Value = CType(Original_TMP143, String)
            End If
            If (Original_TMP144 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(308).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(309).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(308).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(309).Value = CType(Original_TMP144, String)
            End If
            If (Original_TMP145 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(310).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(311).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(310).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(311).Value = CType(Original_TMP145, String)
            End If
            If (Original_TMP146 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(312).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(313).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(312).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(313).Value = CType(Original_TMP146, String)
            End If
            If (Original_TMP147 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(314).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(315).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(314).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(315).Value = CType(Original_TMP147, String)
            End If
            If (Original_TMP148 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(316).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(317).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(316).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(317).Value = CType(Original_TMP148, String)
            End If
            If (Original_TMP149 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(318).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(319).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(318).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(319).Value = CType(Original_TMP149, String)
            End If
            If (Original_TMP150 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(320).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(321).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(320).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(321).Value = CType(Original_TMP150, String)
            End If
            If (Original_TMP151 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(322).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(323).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(322).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(323).Value = CType(Original_TMP151, String)
            End If
            If (Original_TMP152 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(324).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(325).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(324).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(325).Value = CType(Original_TMP152, String)
            End If
            If (Original_TMP153 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(326).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(327).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(326).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(327).Value = CType(Original_TMP153, String)
            End If
            If (Original_TMP154 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(328).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(329).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(328).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(329).Value = CType(Original_TMP154, String)
            End If
            If (Original_TMP155 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(330).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(331).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(330).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(331).Value = CType(Original_TMP155, String)
            End If
            If (Original_TMP156 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(332).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(333).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(332).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(333).Value = CType(Original_TMP156, String)
            End If
            If (Original_TMP157 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(334).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(335).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(334).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(335).Value = CType(Original_TMP157, String)
            End If
            If (Original_TMP158 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(336).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(337).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(336).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(337).Value = CType(Original_TMP158, String)
            End If
            If (Original_TMP159 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(338).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(339).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(338).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(339).Value = CType(Original_TMP159, String)
            End If
            If (Original_TMP160 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(340).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(341).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(340).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(341).Value = CType(Original_TMP160, String)
            End If
            If (Original_TMP161 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(342).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(343).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(342).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(343).Value = CType(Original_TMP161, String)
            End If
            If (Original_TMP162 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(344).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(345).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(344).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(345).Value = CType(Original_TMP162, String)
            End If
            If (Original_TMP163 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(346).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(347).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(346).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(347).Value = CType(Original_TMP163, String)
            End If
            If (Original_TMP164 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(348).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(349).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(348).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(349).Value = CType(Original_TMP164, String)
            End If
            If (Original_TMP165 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(350).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(351).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(350).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(351).Value = CType(Original_TMP165, String)
            End If
            If (Original_TMP166 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(352).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(353).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(352).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(353).Value = CType(Original_TMP166, String)
            End If
            If (Original_TMP167 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(354).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(355).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(354).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(355).Value = CType(Original_TMP167, String)
            End If
            If (Original_TMP168 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(356).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(357).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(356).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(357).Value = CType(Original_TMP168, String)
            End If
            If (Original_TMP169 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(358).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(359).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(358).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(359).Value = CType(Original_TMP169, String)
            End If
            If (Original_TMP170 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(360).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(361).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(360).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(361).Value = CType(Original_TMP170, String)
            End If
            If (Original_TMP171 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(362).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(363).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(362).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(363).Value = CType(Original_TMP171, String)
            End If
            If (Original_TMP172 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(364).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(365).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(364).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(365).Value = CType(Original_TMP172, String)
            End If
            If (Original_TMP173 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(366).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(367).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(366).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(367).Value = CType(Original_TMP173, String)
            End If
            If (Original_TMP174 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(368).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(369).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(368).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(369).Value = CType(Original_TMP174, String)
            End If
            If (Original_TMP175 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(370).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(371).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(370).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(371).Value = CType(Original_TMP175, String)
            End If
            If (Original_TMP176 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(372).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(373).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(372).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(373).Value = CType(Original_TMP176, String)
            End If
            If (Original_TMP177 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(374).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(375).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(374).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(375).Value = CType(Original_TMP177, String)
            End If
            If (Original_TMP178 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(376).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(377).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(376).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(377).Value = CType(Original_TMP178, String)
            End If
            If (Original_TMP179 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(378).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(379).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(378).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(379).Value = CType(Original_TMP179, String)
            End If
            If (Original_TMP180 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(380).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(381).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(380).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(381).Value = CType(Original_TMP180, String)
            End If
            If (Original_TMP181 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(382).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(383).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(382).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(383).Value = CType(Original_TMP181, String)
            End If
            If (Original_TMP182 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(384).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(385).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(384).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(385).Value = CType(Original_TMP182, String)
            End If
            If (Original_TMP183 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(386).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(387).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(386).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(387).Value = CType(Original_TMP183, String)
            End If
            If (Original_TMP184 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(388).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(389).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(388).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(389).Value = CType(Original_TMP184, String)
            End If
            If (Original_TMP185 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(390).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(391).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(390).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(391).Value = CType(Original_TMP185, String)
            End If
            If (Original_TMP186 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(392).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(393).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(392).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(393).Value = CType(Original_TMP186, String)
            End If
            If (Original_TMP187 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(394).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(395).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(394).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(395).Value = CType(Original_TMP187, String)
            End If
            If (Original_TMP188 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(396).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(397).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(396).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(397).Value = CType(Original_TMP188, String)
            End If
            If (Original_TMP189 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(398).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(399).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(398).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(399).Value = CType(Original_TMP189, String)
            End If
            If (Original_TMP190 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(400).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(401).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(400).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(401).Value = CType(Original_TMP190, String)
            End If
            If (Original_TMP191 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(402).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(403).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(402).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(403).Value = CType(Original_TMP191, String)
            End If
            If (Original_TMP192 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(404).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(405).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(404).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(405).Value = CType(Original_TMP192, String)
            End If
            If (Original_TMP193 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(406).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(407).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(406).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(407).Value = CType(Original_TMP193, String)
            End If
            If (Original_TMP194 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(408).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(409).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(408).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(409).Value = CType(Original_TMP194, String)
            End If
            If (Original_TMP195 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(410).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(411).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(410).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(411).Value = CType(Original_TMP195, String)
            End If
            If (Original_TMP196 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(412).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(413).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(412).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(413).Value = CType(Original_TMP196, String)
            End If
            If (Original_TMP197 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(414).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(415).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(414).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(415).Value = CType(Original_TMP197, String)
            End If
            If (Original_TMP198 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(416).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(417).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(416).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(417).Value = CType(Original_TMP198, String)
            End If
            If (Original_TMP199 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(418).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(419).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(418).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(419).Value = CType(Original_TMP199, String)
            End If
            If (Original_TMP200 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(420).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(421).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(420).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(421).Value = CType(Original_TMP200, String)
            End If
            If (Original_t01.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(422).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(423).Value = CType(Original_t01.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(422).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(423).Value = Global.System.DBNull.Value
            End If
            If (Original_t02.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(424).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(425).Value = CType(Original_t02.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(424).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(425).Value = Global.System.DBNull.Value
            End If
            If (Original_t03.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(426).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(427).Value = CType(Original_t03.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(426).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(427).Value = Global.System.DBNull.Value
            End If
            If (Original_t04.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(428).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(429).Value = CType(Original_t04.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(428).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(429).Value = Global.System.DBNull.Value
            End If
            If (Original_t05.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(430).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(431).Value = CType(Original_t05.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(430).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(431).Value = Global.System.DBNull.Value
            End If
            If (Original_t06.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(432).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(433).Value = CType(Original_t06.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(432).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(433).Value = Global.System.DBNull.Value
            End If
            If (Original_t07.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(434).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(435).Value = CType(Original_t07.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(434).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(435).Value = Global.System.DBNull.Value
            End If
            If (Original_t08.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(436).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(437).Value = CType(Original_t08.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(436).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(437).Value = Global.System.DBNull.Value
            End If
            If (Original_t09.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(438).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(439).Value = CType(Original_t09.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(438).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(439).Value = Global.System.DBNull.Value
            End If
            If (Original_t10.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(440).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(441).Value = CType(Original_t10.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(440).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(441).Value = Global.System.DBNull.Value
            End If
            If (Original_t11.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(442).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(443).Value = CType(Original_t11.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(442).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(443).Value = Global.System.DBNull.Value
            End If
            If (Original_t12.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(444).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(445).Value = CType(Original_t12.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(444).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(445).Value = Global.System.DBNull.Value
            End If
            If (Original_t13.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(446).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(447).Value = CType(Original_t13.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(446).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(447).Value = Global.System.DBNull.Value
            End If
            If (Original_t14.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(448).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(449).Value = CType(Original_t14.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(448).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(449).Value = Global.System.DBNull.Value
            End If
            If (Original_t15.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(450).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(451).Value = CType(Original_t15.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(450).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(451).Value = Global.System.DBNull.Value
            End If
            If (Original_t16.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(452).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(453).Value = CType(Original_t16.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(452).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(453).Value = Global.System.DBNull.Value
            End If
            If (Original_t17.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(454).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(455).Value = CType(Original_t17.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(454).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(455).Value = Global.System.DBNull.Value
            End If
            If (Original_t18.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(456).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(457).Value = CType(Original_t18.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(456).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(457).Value = Global.System.DBNull.Value
            End If
            If (Original_t19.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(458).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(459).Value = CType(Original_t19.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(458).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(459).Value = Global.System.DBNull.Value
            End If
            If (Original_t20.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(460).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(461).Value = CType(Original_t20.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(460).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(461).Value = Global.System.DBNull.Value
            End If
            If (Original_t21.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(462).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(463).Value = CType(Original_t21.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(462).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(463).Value = Global.System.DBNull.Value
            End If
            If (Original_t22.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(464).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(465).Value = CType(Original_t22.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(464).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(465).Value = Global.System.DBNull.Value
            End If
            If (Original_t23.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(466).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(467).Value = CType(Original_t23.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(466).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(467).Value = Global.System.DBNull.Value
            End If
            If (Original_t24.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(468).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(469).Value = CType(Original_t24.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(468).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(469).Value = Global.System.DBNull.Value
            End If
            If (Original_t25.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(470).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(471).Value = CType(Original_t25.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(470).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(471).Value = Global.System.DBNull.Value
            End If
            If (Original_t26.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(472).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(473).Value = CType(Original_t26.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(472).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(473).Value = Global.System.DBNull.Value
            End If
            If (Original_t27.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(474).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(475).Value = CType(Original_t27.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(474).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(475).Value = Global.System.DBNull.Value
            End If
            If (Original_t28.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(476).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(477).Value = CType(Original_t28.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(476).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(477).Value = Global.System.DBNull.Value
            End If
            If (Original_t29.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(478).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(479).Value = CType(Original_t29.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(478).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(479).Value = Global.System.DBNull.Value
            End If
            If (Original_t30.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(480).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(481).Value = CType(Original_t30.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(480).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(481).Value = Global.System.DBNull.Value
            End If
            If (Original_n01.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(482).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(483).Value = CType(Original_n01.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(482).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(483).Value = Global.System.DBNull.Value
            End If
            If (Original_n02.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(484).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(485).Value = CType(Original_n02.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(484).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(485).Value = Global.System.DBNull.Value
            End If
            If (Original_n03.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(486).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(487).Value = CType(Original_n03.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(486).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(487).Value = Global.System.DBNull.Value
            End If
            If (Original_n04.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(488).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(489).Value = CType(Original_n04.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(488).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(489).Value = Global.System.DBNull.Value
            End If
            If (Original_n05.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(490).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(491).Value = CType(Original_n05.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(490).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(491).Value = Global.System.DBNull.Value
            End If
            If (Original_n06.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(492).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(493).Value = CType(Original_n06.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(492).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(493).Value = Global.System.DBNull.Value
            End If
            If (Original_n07.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(494).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(495).Value = CType(Original_n07.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(494).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(495).Value = Global.System.DBNull.Value
            End If
            If (Original_n08.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(496).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(497).Value = CType(Original_n08.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(496).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(497).Value = Global.System.DBNull.Value
            End If
            If (Original_n09.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(498).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(499).Value = CType(Original_n09.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(498).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(499).Value = Global.System.DBNull.Value
            End If
            If (Original_n10.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(500).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(501).Value = CType(Original_n10.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(500).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(501).Value = Global.System.DBNull.Value
            End If
            If (Original_n11.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(502).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(503).Value = CType(Original_n11.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(502).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(503).Value = Global.System.DBNull.Value
            End If
            If (Original_n12.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(504).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(505).Value = CType(Original_n12.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(504).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(505).Value = Global.System.DBNull.Value
            End If
            If (Original_n13.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(506).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(507).Value = CType(Original_n13.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(506).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(507).Value = Global.System.DBNull.Value
            End If
            If (Original_n14.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(508).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(509).Value = CType(Original_n14.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(508).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(509).Value = Global.System.DBNull.Value
            End If
            If (Original_n15.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(510).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(511).Value = CType(Original_n15.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(510).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(511).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

    End Class

End Namespace
