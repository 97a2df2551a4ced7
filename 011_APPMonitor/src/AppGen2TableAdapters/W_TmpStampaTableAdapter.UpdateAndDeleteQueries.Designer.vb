Option Strict Off
Option Explicit On

Namespace AppGen2TableAdapters
    
    Partial Public Class W_TmpStampaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal CodErogante As Global.System.Nullable(Of Integer),  _
                    ByVal CodDipendente As Global.System.Nullable(Of Integer),  _
                    ByVal Pagina As Global.System.Nullable(Of Integer),  _
                    ByVal Modello As Global.System.Nullable(Of Integer),  _
                    ByVal Quadro As Global.System.Nullable(Of Integer),  _
                    ByVal Livello1 As String,  _
                    ByVal Livello2 As String,  _
                    ByVal Livello3 As String,  _
                    ByVal TipoOrdinamento As String,  _
                    ByVal Ordinamento As String,  _
                    ByVal TMP001 As String,  _
                    ByVal TMP002 As String,  _
                    ByVal TMP003 As String,  _
                    ByVal TMP004 As String,  _
                    ByVal TMP005 As String,  _
                    ByVal TMP006 As String,  _
                    ByVal TMP007 As String,  _
                    ByVal TMP008 As String,  _
                    ByVal TMP009 As String,  _
                    ByVal TMP010 As String,  _
                    ByVal TMP011 As String,  _
                    ByVal TMP012 As String,  _
                    ByVal TMP013 As String,  _
                    ByVal TMP014 As String,  _
                    ByVal TMP015 As String,  _
                    ByVal TMP016 As String,  _
                    ByVal TMP017 As String,  _
                    ByVal TMP018 As String,  _
                    ByVal TMP019 As String,  _
                    ByVal TMP020 As String,  _
                    ByVal TMP021 As String,  _
                    ByVal TMP022 As String,  _
                    ByVal TMP023 As String,  _
                    ByVal TMP024 As String,  _
                    ByVal TMP025 As String,  _
                    ByVal TMP026 As String,  _
                    ByVal TMP027 As String,  _
                    ByVal TMP028 As String,  _
                    ByVal TMP029 As String,  _
                    ByVal TMP030 As String,  _
                    ByVal TMP031 As String,  _
                    ByVal TMP032 As String,  _
                    ByVal TMP033 As String,  _
                    ByVal TMP034 As String,  _
                    ByVal TMP035 As String,  _
                    ByVal TMP036 As String,  _
                    ByVal TMP037 As String,  _
                    ByVal TMP038 As String,  _
                    ByVal TMP039 As String,  _
                    ByVal TMP040 As String,  _
                    ByVal TMP041 As String,  _
                    ByVal TMP042 As String,  _
                    ByVal TMP043 As String,  _
                    ByVal TMP044 As String,  _
                    ByVal TMP045 As String,  _
                    ByVal TMP046 As String,  _
                    ByVal TMP047 As String,  _
                    ByVal TMP048 As String,  _
                    ByVal TMP049 As String,  _
                    ByVal TMP050 As String,  _
                    ByVal TMP051 As String,  _
                    ByVal TMP052 As String,  _
                    ByVal TMP053 As String,  _
                    ByVal TMP054 As String,  _
                    ByVal TMP055 As String,  _
                    ByVal TMP056 As String,  _
                    ByVal TMP057 As String,  _
                    ByVal TMP058 As String,  _
                    ByVal TMP059 As String,  _
                    ByVal TMP060 As String,  _
                    ByVal TMP061 As String,  _
                    ByVal TMP062 As String,  _
                    ByVal TMP063 As String,  _
                    ByVal TMP064 As String,  _
                    ByVal TMP065 As String,  _
                    ByVal TMP066 As String,  _
                    ByVal TMP067 As String,  _
                    ByVal TMP068 As String,  _
                    ByVal TMP069 As String,  _
                    ByVal TMP070 As String,  _
                    ByVal TMP071 As String,  _
                    ByVal TMP072 As String,  _
                    ByVal TMP073 As String,  _
                    ByVal TMP074 As String,  _
                    ByVal TMP075 As String,  _
                    ByVal TMP076 As String,  _
                    ByVal TMP077 As String,  _
                    ByVal TMP078 As String,  _
                    ByVal TMP079 As String,  _
                    ByVal TMP080 As String,  _
                    ByVal TMP081 As String,  _
                    ByVal TMP082 As String,  _
                    ByVal TMP083 As String,  _
                    ByVal TMP084 As String,  _
                    ByVal TMP085 As String,  _
                    ByVal TMP086 As String,  _
                    ByVal TMP087 As String,  _
                    ByVal TMP088 As String,  _
                    ByVal TMP089 As String,  _
                    ByVal TMP090 As String,  _
                    ByVal TMP091 As String,  _
                    ByVal TMP092 As String,  _
                    ByVal TMP093 As String,  _
                    ByVal TMP094 As String,  _
                    ByVal TMP095 As String,  _
                    ByVal TMP096 As String,  _
                    ByVal TMP097 As String,  _
                    ByVal TMP098 As String,  _
                    ByVal TMP099 As String,  _
                    ByVal TMP100 As String,  _
                    ByVal TMP101 As String,  _
                    ByVal TMP102 As String,  _
                    ByVal TMP103 As String,  _
                    ByVal TMP104 As String,  _
                    ByVal TMP105 As String,  _
                    ByVal TMP106 As String,  _
                    ByVal TMP107 As String,  _
                    ByVal TMP108 As String,  _
                    ByVal TMP109 As String,  _
                    ByVal TMP110 As String,  _
                    ByVal TMP111 As String,  _
                    ByVal TMP112 As String,  _
                    ByVal TMP113 As String,  _
                    ByVal TMP114 As String,  _
                    ByVal TMP115 As String,  _
                    ByVal TMP116 As String,  _
                    ByVal TMP117 As String,  _
                    ByVal TMP118 As String,  _
                    ByVal TMP119 As String,  _
                    ByVal TMP120 As String,  _
                    ByVal TMP121 As String,  _
                    ByVal TMP122 As String,  _
                    ByVal TMP123 As String,  _
                    ByVal TMP124 As String,  _
                    ByVal TMP125 As String,  _
                    ByVal TMP126 As String,  _
                    ByVal TMP127 As String,  _
                    ByVal TMP128 As String,  _
                    ByVal TMP129 As String,  _
                    ByVal TMP130 As String,  _
                    ByVal TMP131 As String,  _
                    ByVal TMP132 As String,  _
                    ByVal TMP133 As String,  _
                    ByVal TMP134 As String,  _
                    ByVal TMP135 As String,  _
                    ByVal TMP136 As String,  _
                    ByVal TMP137 As String,  _
                    ByVal TMP138 As String,  _
                    ByVal TMP139 As String,  _
                    ByVal TMP140 As String,  _
                    ByVal TMP141 As String,  _
                    ByVal TMP142 As String,  _
                    ByVal TMP143 As String,  _
                    ByVal TMP144 As String,  _
                    ByVal TMP145 As String,  _
                    ByVal TMP146 As String,  _
                    ByVal TMP147 As String,  _
                    ByVal TMP148 As String,  _
                    ByVal TMP149 As String,  _
                    ByVal TMP150 As String,  _
                    ByVal TMP151 As String,  _
                    ByVal TMP152 As String,  _
                    ByVal TMP153 As String,  _
                    ByVal TMP154 As String,  _
                    ByVal TMP155 As String,  _
                    ByVal TMP156 As String,  _
                    ByVal TMP157 As String,  _
                    ByVal TMP158 As String,  _
                    ByVal TMP159 As String,  _
                    ByVal TMP160 As String,  _
                    ByVal TMP161 As String,  _
                    ByVal TMP162 As String,  _
                    ByVal TMP163 As String,  _
                    ByVal TMP164 As String,  _
                    ByVal TMP165 As String,  _
                    ByVal TMP166 As String,  _
                    ByVal TMP167 As String,  _
                    ByVal TMP168 As String,  _
                    ByVal TMP169 As String,  _
                    ByVal TMP170 As String,  _
                    ByVal TMP171 As String,  _
                    ByVal TMP172 As String,  _
                    ByVal TMP173 As String,  _
                    ByVal TMP174 As String,  _
                    ByVal TMP175 As String,  _
                    ByVal TMP176 As String,  _
                    ByVal TMP177 As String,  _
                    ByVal TMP178 As String,  _
                    ByVal TMP179 As String,  _
                    ByVal TMP180 As String,  _
                    ByVal TMP181 As String,  _
                    ByVal TMP182 As String,  _
                    ByVal TMP183 As String,  _
                    ByVal TMP184 As String,  _
                    ByVal TMP185 As String,  _
                    ByVal TMP186 As String,  _
                    ByVal TMP187 As String,  _
                    ByVal TMP188 As String,  _
                    ByVal TMP189 As String,  _
                    ByVal TMP190 As String,  _
                    ByVal TMP191 As String,  _
                    ByVal TMP192 As String,  _
                    ByVal TMP193 As String,  _
                    ByVal TMP194 As String,  _
                    ByVal TMP195 As String,  _
                    ByVal TMP196 As String,  _
                    ByVal TMP197 As String,  _
                    ByVal TMP198 As String,  _
                    ByVal TMP199 As String,  _
                    ByVal TMP200 As String,  _
                    ByVal Note As String,  _
                    ByVal t01 As Global.System.Nullable(Of Boolean),  _
                    ByVal t02 As Global.System.Nullable(Of Boolean),  _
                    ByVal t03 As Global.System.Nullable(Of Boolean),  _
                    ByVal t04 As Global.System.Nullable(Of Boolean),  _
                    ByVal t05 As Global.System.Nullable(Of Boolean),  _
                    ByVal t06 As Global.System.Nullable(Of Boolean),  _
                    ByVal t07 As Global.System.Nullable(Of Boolean),  _
                    ByVal t08 As Global.System.Nullable(Of Boolean),  _
                    ByVal t09 As Global.System.Nullable(Of Boolean),  _
                    ByVal t10 As Global.System.Nullable(Of Boolean),  _
                    ByVal t11 As Global.System.Nullable(Of Boolean),  _
                    ByVal t12 As Global.System.Nullable(Of Boolean),  _
                    ByVal t13 As Global.System.Nullable(Of Boolean),  _
                    ByVal t14 As Global.System.Nullable(Of Boolean),  _
                    ByVal t15 As Global.System.Nullable(Of Boolean),  _
                    ByVal t16 As Global.System.Nullable(Of Boolean),  _
                    ByVal t17 As Global.System.Nullable(Of Boolean),  _
                    ByVal t18 As Global.System.Nullable(Of Boolean),  _
                    ByVal t19 As Global.System.Nullable(Of Boolean),  _
                    ByVal t20 As Global.System.Nullable(Of Boolean),  _
                    ByVal t21 As Global.System.Nullable(Of Boolean),  _
                    ByVal t22 As Global.System.Nullable(Of Boolean),  _
                    ByVal t23 As Global.System.Nullable(Of Boolean),  _
                    ByVal t24 As Global.System.Nullable(Of Boolean),  _
                    ByVal t25 As Global.System.Nullable(Of Boolean),  _
                    ByVal t26 As Global.System.Nullable(Of Boolean),  _
                    ByVal t27 As Global.System.Nullable(Of Boolean),  _
                    ByVal t28 As Global.System.Nullable(Of Boolean),  _
                    ByVal t29 As Global.System.Nullable(Of Boolean),  _
                    ByVal t30 As Global.System.Nullable(Of Boolean),  _
                    ByVal n01 As Global.System.Nullable(Of Double),  _
                    ByVal n02 As Global.System.Nullable(Of Double),  _
                    ByVal n03 As Global.System.Nullable(Of Double),  _
                    ByVal n04 As Global.System.Nullable(Of Double),  _
                    ByVal n05 As Global.System.Nullable(Of Double),  _
                    ByVal n06 As Global.System.Nullable(Of Double),  _
                    ByVal n07 As Global.System.Nullable(Of Double),  _
                    ByVal n08 As Global.System.Nullable(Of Double),  _
                    ByVal n09 As Global.System.Nullable(Of Double),  _
                    ByVal n10 As Global.System.Nullable(Of Double),  _
                    ByVal n11 As Global.System.Nullable(Of Double),  _
                    ByVal n12 As Global.System.Nullable(Of Double),  _
                    ByVal n13 As Global.System.Nullable(Of Double),  _
                    ByVal n14 As Global.System.Nullable(Of Double),  _
                    ByVal n15 As Global.System.Nullable(Of Double),  _
                    ByVal Logo() As Byte,  _
                    ByVal Original_IDUtente As Integer,  _
                    ByVal Original_IDRiga As Long,  _
                    ByVal Original_CodErogante As Global.System.Nullable(Of Integer),  _
                    ByVal Original_CodDipendente As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Pagina As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Modello As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Quadro As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Livello1 As String,  _
                    ByVal Original_Livello2 As String,  _
                    ByVal Original_Livello3 As String,  _
                    ByVal Original_TipoOrdinamento As String,  _
                    ByVal Original_Ordinamento As String,  _
                    ByVal Original_TMP001 As String,  _
                    ByVal Original_TMP002 As String,  _
                    ByVal Original_TMP003 As String,  _
                    ByVal Original_TMP004 As String,  _
                    ByVal Original_TMP005 As String,  _
                    ByVal Original_TMP006 As String,  _
                    ByVal Original_TMP007 As String,  _
                    ByVal Original_TMP008 As String,  _
                    ByVal Original_TMP009 As String,  _
                    ByVal Original_TMP010 As String,  _
                    ByVal Original_TMP011 As String,  _
                    ByVal Original_TMP012 As String,  _
                    ByVal Original_TMP013 As String,  _
                    ByVal Original_TMP014 As String,  _
                    ByVal Original_TMP015 As String,  _
                    ByVal Original_TMP016 As String,  _
                    ByVal Original_TMP017 As String,  _
                    ByVal Original_TMP018 As String,  _
                    ByVal Original_TMP019 As String,  _
                    ByVal Original_TMP020 As String,  _
                    ByVal Original_TMP021 As String,  _
                    ByVal Original_TMP022 As String,  _
                    ByVal Original_TMP023 As String,  _
                    ByVal Original_TMP024 As String,  _
                    ByVal Original_TMP025 As String,  _
                    ByVal Original_TMP026 As String,  _
                    ByVal Original_TMP027 As String,  _
                    ByVal Original_TMP028 As String,  _
                    ByVal Original_TMP029 As String,  _
                    ByVal Original_TMP030 As String,  _
                    ByVal Original_TMP031 As String,  _
                    ByVal Original_TMP032 As String,  _
                    ByVal Original_TMP033 As String,  _
                    ByVal Original_TMP034 As String,  _
                    ByVal Original_TMP035 As String,  _
                    ByVal Original_TMP036 As String,  _
                    ByVal Original_TMP037 As String,  _
                    ByVal Original_TMP038 As String,  _
                    ByVal Original_TMP039 As String,  _
                    ByVal Original_TMP040 As String,  _
                    ByVal Original_TMP041 As String,  _
                    ByVal Original_TMP042 As String,  _
                    ByVal Original_TMP043 As String,  _
                    ByVal Original_TMP044 As String,  _
                    ByVal Original_TMP045 As String,  _
                    ByVal Original_TMP046 As String,  _
                    ByVal Original_TMP047 As String,  _
                    ByVal Original_TMP048 As String,  _
                    ByVal Original_TMP049 As String,  _
                    ByVal Original_TMP050 As String,  _
                    ByVal Original_TMP051 As String,  _
                    ByVal Original_TMP052 As String,  _
                    ByVal Original_TMP053 As String,  _
                    ByVal Original_TMP054 As String,  _
                    ByVal Original_TMP055 As String,  _
                    ByVal Original_TMP056 As String,  _
                    ByVal Original_TMP057 As String,  _
                    ByVal Original_TMP058 As String,  _
                    ByVal Original_TMP059 As String,  _
                    ByVal Original_TMP060 As String,  _
                    ByVal Original_TMP061 As String,  _
                    ByVal Original_TMP062 As String,  _
                    ByVal Original_TMP063 As String,  _
                    ByVal Original_TMP064 As String,  _
                    ByVal Original_TMP065 As String,  _
                    ByVal Original_TMP066 As String,  _
                    ByVal Original_TMP067 As String,  _
                    ByVal Original_TMP068 As String,  _
                    ByVal Original_TMP069 As String,  _
                    ByVal Original_TMP070 As String,  _
                    ByVal Original_TMP071 As String,  _
                    ByVal Original_TMP072 As String,  _
                    ByVal Original_TMP073 As String,  _
                    ByVal Original_TMP074 As String,  _
                    ByVal Original_TMP075 As String,  _
                    ByVal Original_TMP076 As String,  _
                    ByVal Original_TMP077 As String,  _
                    ByVal Original_TMP078 As String,  _
                    ByVal Original_TMP079 As String,  _
                    ByVal Original_TMP080 As String,  _
                    ByVal Original_TMP081 As String,  _
                    ByVal Original_TMP082 As String,  _
                    ByVal Original_TMP083 As String,  _
                    ByVal Original_TMP084 As String,  _
                    ByVal Original_TMP085 As String,  _
                    ByVal Original_TMP086 As String,  _
                    ByVal Original_TMP087 As String,  _
                    ByVal Original_TMP088 As String,  _
                    ByVal Original_TMP089 As String,  _
                    ByVal Original_TMP090 As String,  _
                    ByVal Original_TMP091 As String,  _
                    ByVal Original_TMP092 As String,  _
                    ByVal Original_TMP093 As String,  _
                    ByVal Original_TMP094 As String,  _
                    ByVal Original_TMP095 As String,  _
                    ByVal Original_TMP096 As String,  _
                    ByVal Original_TMP097 As String,  _
                    ByVal Original_TMP098 As String,  _
                    ByVal Original_TMP099 As String,  _
                    ByVal Original_TMP100 As String,  _
                    ByVal Original_TMP101 As String,  _
                    ByVal Original_TMP102 As String,  _
                    ByVal Original_TMP103 As String,  _
                    ByVal Original_TMP104 As String,  _
                    ByVal Original_TMP105 As String,  _
                    ByVal Original_TMP106 As String,  _
                    ByVal Original_TMP107 As String,  _
                    ByVal Original_TMP108 As String,  _
                    ByVal Original_TMP109 As String,  _
                    ByVal Original_TMP110 As String,  _
                    ByVal Original_TMP111 As String,  _
                    ByVal Original_TMP112 As String,  _
                    ByVal Original_TMP113 As String,  _
                    ByVal Original_TMP114 As String,  _
                    ByVal Original_TMP115 As String,  _
                    ByVal Original_TMP116 As String,  _
                    ByVal Original_TMP117 As String,  _
                    ByVal Original_TMP118 As String,  _
                    ByVal Original_TMP119 As String,  _
                    ByVal Original_TMP120 As String,  _
                    ByVal Original_TMP121 As String,  _
                    ByVal Original_TMP122 As String,  _
                    ByVal Original_TMP123 As String,  _
                    ByVal Original_TMP124 As String,  _
                    ByVal Original_TMP125 As String,  _
                    ByVal Original_TMP126 As String,  _
                    ByVal Original_TMP127 As String,  _
                    ByVal Original_TMP128 As String,  _
                    ByVal Original_TMP129 As String,  _
                    ByVal Original_TMP130 As String,  _
                    ByVal Original_TMP131 As String,  _
                    ByVal Original_TMP132 As String,  _
                    ByVal Original_TMP133 As String,  _
                    ByVal Original_TMP134 As String,  _
                    ByVal Original_TMP135 As String,  _
                    ByVal Original_TMP136 As String,  _
                    ByVal Original_TMP137 As String,  _
                    ByVal Original_TMP138 As String,  _
                    ByVal Original_TMP139 As String,  _
                    ByVal Original_TMP140 As String,  _
                    ByVal Original_TMP141 As String,  _
                    ByVal Original_TMP142 As String,  _
                    ByVal Original_TMP143 As String,  _
                    ByVal Original_TMP144 As String,  _
                    ByVal Original_TMP145 As String,  _
                    ByVal Original_TMP146 As String,  _
                    ByVal Original_TMP147 As String,  _
                    ByVal Original_TMP148 As String,  _
                    ByVal Original_TMP149 As String,  _
                    ByVal Original_TMP150 As String,  _
                    ByVal Original_TMP151 As String,  _
                    ByVal Original_TMP152 As String,  _
                    ByVal Original_TMP153 As String,  _
                    ByVal Original_TMP154 As String,  _
                    ByVal Original_TMP155 As String,  _
                    ByVal Original_TMP156 As String,  _
                    ByVal Original_TMP157 As String,  _
                    ByVal Original_TMP158 As String,  _
                    ByVal Original_TMP159 As String,  _
                    ByVal Original_TMP160 As String,  _
                    ByVal Original_TMP161 As String,  _
                    ByVal Original_TMP162 As String,  _
                    ByVal Original_TMP163 As String,  _
                    ByVal Original_TMP164 As String,  _
                    ByVal Original_TMP165 As String,  _
                    ByVal Original_TMP166 As String,  _
                    ByVal Original_TMP167 As String,  _
                    ByVal Original_TMP168 As String,  _
                    ByVal Original_TMP169 As String,  _
                    ByVal Original_TMP170 As String,  _
                    ByVal Original_TMP171 As String,  _
                    ByVal Original_TMP172 As String,  _
                    ByVal Original_TMP173 As String,  _
                    ByVal Original_TMP174 As String,  _
                    ByVal Original_TMP175 As String,  _
                    ByVal Original_TMP176 As String,  _
                    ByVal Original_TMP177 As String,  _
                    ByVal Original_TMP178 As String,  _
                    ByVal Original_TMP179 As String,  _
                    ByVal Original_TMP180 As String,  _
                    ByVal Original_TMP181 As String,  _
                    ByVal Original_TMP182 As String,  _
                    ByVal Original_TMP183 As String,  _
                    ByVal Original_TMP184 As String,  _
                    ByVal Original_TMP185 As String,  _
                    ByVal Original_TMP186 As String,  _
                    ByVal Original_TMP187 As String,  _
                    ByVal Original_TMP188 As String,  _
                    ByVal Original_TMP189 As String,  _
                    ByVal Original_TMP190 As String,  _
                    ByVal Original_TMP191 As String,  _
                    ByVal Original_TMP192 As String,  _
                    ByVal Original_TMP193 As String,  _
                    ByVal Original_TMP194 As String,  _
                    ByVal Original_TMP195 As String,  _
                    ByVal Original_TMP196 As String,  _
                    ByVal Original_TMP197 As String,  _
                    ByVal Original_TMP198 As String,  _
                    ByVal Original_TMP199 As String,  _
                    ByVal Original_TMP200 As String,  _
                    ByVal Original_t01 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t02 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t03 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t04 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t05 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t06 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t07 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t08 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t09 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t10 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t11 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t12 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t13 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t14 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t15 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t16 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t17 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t18 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t19 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t20 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t21 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t22 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t23 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t24 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t25 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t26 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t27 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t28 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t29 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_t30 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_n01 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n02 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n03 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n04 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n05 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n06 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n07 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n08 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n09 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n10 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n11 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n12 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n13 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n14 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n15 As Global.System.Nullable(Of Double)) As Integer
            Return Me.Update(Original_IDUtente, CodErogante, CodDipendente, Pagina, Modello, Quadro, Livello1, Livello2, Livello3, TipoOrdinamento, Ordinamento, TMP001, TMP002, TMP003, TMP004, TMP005, TMP006, TMP007, TMP008, TMP009, TMP010, TMP011, TMP012, TMP013, TMP014, TMP015, TMP016, TMP017, TMP018, TMP019, TMP020, TMP021, TMP022, TMP023, TMP024, TMP025, TMP026, TMP027, TMP028, TMP029, TMP030, TMP031, TMP032, TMP033, TMP034, TMP035, TMP036, TMP037, TMP038, TMP039, TMP040, TMP041, TMP042, TMP043, TMP044, TMP045, TMP046, TMP047, TMP048, TMP049, TMP050, TMP051, TMP052, TMP053, TMP054, TMP055, TMP056, TMP057, TMP058, TMP059, TMP060, TMP061, TMP062, TMP063, TMP064, TMP065, TMP066, TMP067, TMP068, TMP069, TMP070, TMP071, TMP072, TMP073, TMP074, TMP075, TMP076, TMP077, TMP078, TMP079, TMP080, TMP081, TMP082, TMP083, TMP084, TMP085, TMP086, TMP087, TMP088, TMP089, TMP090, TMP091, TMP092, TMP093, TMP094, TMP095, TMP096, TMP097, TMP098, TMP099, TMP100, TMP101, TMP102, TMP103, TMP104, TMP105, TMP106, TMP107, TMP108, TMP109, TMP110, TMP111, TMP112, TMP113, TMP114, TMP115, TMP116, TMP117, TMP118, TMP119, TMP120, TMP121, TMP122, TMP123, TMP124, TMP125, TMP126, TMP127, TMP128, TMP129, TMP130, TMP131, TMP132, TMP133, TMP134, TMP135, TMP136, TMP137, TMP138, TMP139, TMP140, TMP141, TMP142, TMP143, TMP144, TMP145, TMP146, TMP147, TMP148, TMP149, TMP150, TMP151, TMP152, TMP153, TMP154, TMP155, TMP156, TMP157, TMP158, TMP159, TMP160, TMP161, TMP162, TMP163, TMP164, TMP165, TMP166, TMP167, TMP168, TMP169, TMP170, TMP171, TMP172, TMP173, TMP174, TMP175, TMP176, TMP177, TMP178, TMP179, TMP180, TMP181, TMP182, TMP183, TMP184, TMP185, TMP186, TMP187, TMP188, TMP189, TMP190, TMP191, TMP192, TMP193, TMP194, TMP195, TMP196, TMP197, TMP198, TMP199, TMP200, Note, t01, t02, t03, t04, t05, t06, t07, t08, t09, t10, t11, t12, t13, t14, t15, t16, t17, t18, t19, t20, t21, t22, t23, t24, t25, t26, t27, t28, t29, t30, n01, n02, n03, n04, n05, n06, n07, n08, n09, n10, n11, n12, n13, n14, n15, Logo, Original_IDUtente, Original_IDRiga, Original_CodErogante, Original_CodDipendente, Original_Pagina, Original_Modello, Original_Quadro, Original_Livello1, Original_Livello2, Original_Livello3, Original_TipoOrdinamento, Original_Ordinamento, Original_TMP001, Original_TMP002, Original_TMP003, Original_TMP004, Original_TMP005, Original_TMP006, Original_TMP007, Original_TMP008, Original_TMP009, Original_TMP010, Original_TMP011, Original_TMP012, Original_TMP013, Original_TMP014, Original_TMP015, Original_TMP016, Original_TMP017, Original_TMP018, Original_TMP019, Original_TMP020, Original_TMP021, Original_TMP022, Original_TMP023, Original_TMP024, Original_TMP025, Original_TMP026, Original_TMP027, Original_TMP028, Original_TMP029, Original_TMP030, Original_TMP031, Original_TMP032, Original_TMP033, Original_TMP034, Original_TMP035, Original_TMP036, Original_TMP037, Original_TMP038, Original_TMP039, Original_TMP040, Original_TMP041, Original_TMP042, Original_TMP043, Original_TMP044, Original_TMP045, Original_TMP046, Original_TMP047, Original_TMP048, Original_TMP049, Original_TMP050, Original_TMP051, Original_TMP052, Original_TMP053, Original_TMP054, Original_TMP055, Original_TMP056, Original_TMP057, Original_TMP058, Original_TMP059, Original_TMP060, Original_TMP061, Original_TMP062, Original_TMP063, Original_TMP064, Original_TMP065, Original_TMP066, Original_TMP067, Original_TMP068, Original_TMP069, Original_TMP070, Original_TMP071, Original_TMP072, Original_TMP073, Original_TMP074, Original_TMP075, Original_TMP076, Original_TMP077, Original_TMP078, Original_TMP079, Original_TMP080, Original_TMP081, Original_TMP082, Original_TMP083, Original_TMP084, Original_TMP085, Original_TMP086, Original_TMP087, Original_TMP088, Original_TMP089, Original_TMP090, Original_TMP091, Original_TMP092, Original_TMP093, Original_TMP094, Original_TMP095, Original_TMP096, Original_TMP097, Original_TMP098, Original_TMP099, Original_TMP100, Original_TMP101, Original_TMP102, Original_TMP103, Original_TMP104, Original_TMP105, Original_TMP106, Original_TMP107, Original_TMP108, Original_TMP109, Original_TMP110, Original_TMP111, Original_TMP112, Original_TMP113, Original_TMP114, Original_TMP115, Original_TMP116, Original_TMP117, Original_TMP118, Original_TMP119, Original_TMP120, Original_TMP121, Original_TMP122, Original_TMP123, Original_TMP124, Original_TMP125, Original_TMP126, Original_TMP127, Original_TMP128, Original_TMP129, Original_TMP130, Original_TMP131, Original_TMP132, Original_TMP133, Original_TMP134, Original_TMP135, Original_TMP136, Original_TMP137, Original_TMP138, Original_TMP139, Original_TMP140, Original_TMP141, Original_TMP142, Original_TMP143, Original_TMP144, Original_TMP145, Original_TMP146, Original_TMP147, Original_TMP148, Original_TMP149, Original_TMP150, Original_TMP151, Original_TMP152, Original_TMP153, Original_TMP154, Original_TMP155, Original_TMP156, Original_TMP157, Original_TMP158, Original_TMP159, Original_TMP160, Original_TMP161, Original_TMP162, Original_TMP163, Original_TMP164, Original_TMP165, Original_TMP166, Original_TMP167, Original_TMP168, Original_TMP169, Original_TMP170, Original_TMP171, Original_TMP172, Original_TMP173, Original_TMP174, Original_TMP175, Original_TMP176, Original_TMP177, Original_TMP178, Original_TMP179, Original_TMP180, Original_TMP181, Original_TMP182, Original_TMP183, Original_TMP184, Original_TMP185, Original_TMP186, Original_TMP187, Original_TMP188, Original_TMP189, Original_TMP190, Original_TMP191, Original_TMP192, Original_TMP193, Original_TMP194, Original_TMP195, Original_TMP196, Original_TMP197, Original_TMP198, Original_TMP199, Original_TMP200, Original_t01, Original_t02, Original_t03, Original_t04, Original_t05, Original_t06, Original_t07, Original_t08, Original_t09, Original_t10, Original_t11, Original_t12, Original_t13, Original_t14, Original_t15, Original_t16, Original_t17, Original_t18, Original_t19, Original_t20, Original_t21, Original_t22, Original_t23, Original_t24, Original_t25, Original_t26, Original_t27, Original_t28, Original_t29, Original_t30, Original_n01, Original_n02, Original_n03, Original_n04, Original_n05, Original_n06, Original_n07, Original_n08, Original_n09, Original_n10, Original_n11, Original_n12, Original_n13, Original_n14, Original_n15, Original_IDRiga)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteQuery(ByVal IDUtente As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(IDUtente,Integer)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteQuery1(ByVal IDUtente As Integer, ByVal Modello As Global.System.Nullable(Of Integer)) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(IDUtente,Integer)
            If (Modello.HasValue = true) Then
                command.Parameters(1).Value = CType(Modello.Value,Integer)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteQuery2(ByVal IDUtente As Integer, ByVal Modello As Global.System.Nullable(Of Integer), ByVal Pagina As Global.System.Nullable(Of Integer)) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            command.Parameters(0).Value = CType(IDUtente,Integer)
            If (Modello.HasValue = true) Then
                command.Parameters(1).Value = CType(Modello.Value,Integer)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Pagina.HasValue = true) Then
                command.Parameters(2).Value = CType(Pagina.Value,Integer)
            Else
                command.Parameters(2).Value = Global.System.DBNull.Value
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
