Option Strict Off
Option Explicit On

Partial Public Class AppGen
    Inherits Global.System.Data.DataSet
    
    Partial Public Class W_TmpStampaDataTable
        Inherits Global.System.Data.TypedTableBase(Of W_TmpStampaRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property t30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property n15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As W_TmpStampaRow
            Get
                Return CType(Me.Rows(index),W_TmpStampaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event W_TmpStampaRowChanging As W_TmpStampaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event W_TmpStampaRowChanged As W_TmpStampaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event W_TmpStampaRowDeleting As W_TmpStampaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event W_TmpStampaRowDeleted As W_TmpStampaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddW_TmpStampaRow(ByVal row As W_TmpStampaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddW_TmpStampaRow( _
                    ByVal IDUtente As Integer,  _
                    ByVal CodErogante As Integer,  _
                    ByVal CodDipendente As Integer,  _
                    ByVal Pagina As Integer,  _
                    ByVal Modello As Integer,  _
                    ByVal Quadro As Integer,  _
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
                    ByVal t01 As Boolean,  _
                    ByVal t02 As Boolean,  _
                    ByVal t03 As Boolean,  _
                    ByVal t04 As Boolean,  _
                    ByVal t05 As Boolean,  _
                    ByVal t06 As Boolean,  _
                    ByVal t07 As Boolean,  _
                    ByVal t08 As Boolean,  _
                    ByVal t09 As Boolean,  _
                    ByVal t10 As Boolean,  _
                    ByVal t11 As Boolean,  _
                    ByVal t12 As Boolean,  _
                    ByVal t13 As Boolean,  _
                    ByVal t14 As Boolean,  _
                    ByVal t15 As Boolean,  _
                    ByVal t16 As Boolean,  _
                    ByVal t17 As Boolean,  _
                    ByVal t18 As Boolean,  _
                    ByVal t19 As Boolean,  _
                    ByVal t20 As Boolean,  _
                    ByVal t21 As Boolean,  _
                    ByVal t22 As Boolean,  _
                    ByVal t23 As Boolean,  _
                    ByVal t24 As Boolean,  _
                    ByVal t25 As Boolean,  _
                    ByVal t26 As Boolean,  _
                    ByVal t27 As Boolean,  _
                    ByVal t28 As Boolean,  _
                    ByVal t29 As Boolean,  _
                    ByVal t30 As Boolean,  _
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
                    ByVal Logo() As Byte) As W_TmpStampaRow
            Dim rowW_TmpStampaRow As W_TmpStampaRow = CType(Me.NewRow,W_TmpStampaRow)
            Dim columnValuesArray() As Object = New Object() {IDUtente, Nothing, CodErogante, CodDipendente, Pagina, Modello, Quadro, Livello1, Livello2, Livello3, TipoOrdinamento, Ordinamento, TMP001, TMP002, TMP003, TMP004, TMP005, TMP006, TMP007, TMP008, TMP009, TMP010, TMP011, TMP012, TMP013, TMP014, TMP015, TMP016, TMP017, TMP018, TMP019, TMP020, TMP021, TMP022, TMP023, TMP024, TMP025, TMP026, TMP027, TMP028, TMP029, TMP030, TMP031, TMP032, TMP033, TMP034, TMP035, TMP036, TMP037, TMP038, TMP039, TMP040, TMP041, TMP042, TMP043, TMP044, TMP045, TMP046, TMP047, TMP048, TMP049, TMP050, TMP051, TMP052, TMP053, TMP054, TMP055, TMP056, TMP057, TMP058, TMP059, TMP060, TMP061, TMP062, TMP063, TMP064, TMP065, TMP066, TMP067, TMP068, TMP069, TMP070, TMP071, TMP072, TMP073, TMP074, TMP075, TMP076, TMP077, TMP078, TMP079, TMP080, TMP081, TMP082, TMP083, TMP084, TMP085, TMP086, TMP087, TMP088, TMP089, TMP090, TMP091, TMP092, TMP093, TMP094, TMP095, TMP096, TMP097, TMP098, TMP099, TMP100, TMP101, TMP102, TMP103, TMP104, TMP105, TMP106, TMP107, TMP108, TMP109, TMP110, TMP111, TMP112, TMP113, TMP114, TMP115, TMP116, TMP117, TMP118, TMP119, TMP120, TMP121, TMP122, TMP123, TMP124, TMP125, TMP126, TMP127, TMP128, TMP129, TMP130, TMP131, TMP132, TMP133, TMP134, TMP135, TMP136, TMP137, TMP138, TMP139, TMP140, TMP141, TMP142, TMP143, TMP144, TMP145, TMP146, TMP147, TMP148, TMP149, TMP150, TMP151, TMP152, TMP153, TMP154, TMP155, TMP156, TMP157, TMP158, TMP159, TMP160, TMP161, TMP162, TMP163, TMP164, TMP165, TMP166, TMP167, TMP168, TMP169, TMP170, TMP171, TMP172, TMP173, TMP174, TMP175, TMP176, TMP177, TMP178, TMP179, TMP180, TMP181, TMP182, TMP183, TMP184, TMP185, TMP186, TMP187, TMP188, TMP189, TMP190, TMP191, TMP192, TMP193, TMP194, TMP195, TMP196, TMP197, TMP198, TMP199, TMP200, Note, t01, t02, t03, t04, t05, t06, t07, t08, t09, t10, t11, t12, t13, t14, t15, t16, t17, t18, t19, t20, t21, t22, t23, t24, t25, t26, t27, t28, t29, t30, n01, n02, n03, n04, n05, n06, n07, n08, n09, n10, n11, n12, n13, n14, n15, Logo}
            rowW_TmpStampaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowW_TmpStampaRow)
            Return rowW_TmpStampaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByIDUtenteIDRiga(ByVal IDUtente As Integer, ByVal IDRiga As Long) As W_TmpStampaRow
            Return CType(Me.Rows.Find(New Object() {IDUtente, IDRiga}),W_TmpStampaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As W_TmpStampaDataTable = CType(MyBase.Clone,W_TmpStampaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New W_TmpStampaDataTable()
        End Function
        
    End Class
    
End Class
