Option Strict Off
Option Explicit On

Partial Public Class AppGen
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tipiTotDataTable
        Inherits Global.System.Data.TypedTableBase(Of tipiTotRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tipiTotRowDeleting As tipiTotRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tipiTotRowDeleted As tipiTotRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtipiTotRow(ByVal row As tipiTotRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtipiTotRow(ByVal valore As String) As tipiTotRow
            Dim rowtipiTotRow As tipiTotRow = CType(Me.NewRow,tipiTotRow)
            Dim columnValuesArray() As Object = New Object() {valore}
            rowtipiTotRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtipiTotRow)
            Return rowtipiTotRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tipiTotDataTable = CType(MyBase.Clone,tipiTotDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tipiTotDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnvalore = MyBase.Columns("valore")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnvalore = New Global.System.Data.DataColumn("valore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalore)
            Me.columnvalore.ReadOnly = true
            Me.columnvalore.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtipiTotRow() As tipiTotRow
            Return CType(Me.NewRow,tipiTotRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tipiTotRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tipiTotRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tipiTotRowChanged(Me, New tipiTotRowChangeEvent(CType(e.Row,tipiTotRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tipiTotRowChanging(Me, New tipiTotRowChangeEvent(CType(e.Row,tipiTotRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tipiTotRowDeleted(Me, New tipiTotRowChangeEvent(CType(e.Row,tipiTotRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tipiTotRowDeleting(Me, New tipiTotRowChangeEvent(CType(e.Row,tipiTotRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetipiTotRow(ByVal row As tipiTotRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AppGen = New AppGen()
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
            attribute2.FixedValue = "tipiTotDataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class W_TmpStampaDataTable
        Inherits Global.System.Data.TypedTableBase(Of W_TmpStampaRow)
        
        Private columnIDUtente As Global.System.Data.DataColumn
        
        Private columnIDRiga As Global.System.Data.DataColumn
        
        Private columnCodErogante As Global.System.Data.DataColumn
        
        Private columnCodDipendente As Global.System.Data.DataColumn
        
        Private columnPagina As Global.System.Data.DataColumn
        
        Private columnModello As Global.System.Data.DataColumn
        
        Private columnQuadro As Global.System.Data.DataColumn
        
        Private columnLivello1 As Global.System.Data.DataColumn
        
        Private columnLivello2 As Global.System.Data.DataColumn
        
        Private columnLivello3 As Global.System.Data.DataColumn
        
        Private columnTipoOrdinamento As Global.System.Data.DataColumn
        
        Private columnOrdinamento As Global.System.Data.DataColumn
        
        Private columnTMP001 As Global.System.Data.DataColumn
        
        Private columnTMP002 As Global.System.Data.DataColumn
        
        Private columnTMP003 As Global.System.Data.DataColumn
        
        Private columnTMP004 As Global.System.Data.DataColumn
        
        Private columnTMP005 As Global.System.Data.DataColumn
        
        Private columnTMP006 As Global.System.Data.DataColumn
        
        Private columnTMP007 As Global.System.Data.DataColumn
        
        Private columnTMP008 As Global.System.Data.DataColumn
        
        Private columnTMP009 As Global.System.Data.DataColumn
        
        Private columnTMP010 As Global.System.Data.DataColumn
        
        Private columnTMP011 As Global.System.Data.DataColumn
        
        Private columnTMP012 As Global.System.Data.DataColumn
        
        Private columnTMP013 As Global.System.Data.DataColumn
        
        Private columnTMP014 As Global.System.Data.DataColumn
        
        Private columnTMP015 As Global.System.Data.DataColumn
        
        Private columnTMP016 As Global.System.Data.DataColumn
        
        Private columnTMP017 As Global.System.Data.DataColumn
        
        Private columnTMP018 As Global.System.Data.DataColumn
        
        Private columnTMP019 As Global.System.Data.DataColumn
        
        Private columnTMP020 As Global.System.Data.DataColumn
        
        Private columnTMP021 As Global.System.Data.DataColumn
        
        Private columnTMP022 As Global.System.Data.DataColumn
        
        Private columnTMP023 As Global.System.Data.DataColumn
        
        Private columnTMP024 As Global.System.Data.DataColumn
        
        Private columnTMP025 As Global.System.Data.DataColumn
        
        Private columnTMP026 As Global.System.Data.DataColumn
        
        Private columnTMP027 As Global.System.Data.DataColumn
        
        Private columnTMP028 As Global.System.Data.DataColumn
        
        Private columnTMP029 As Global.System.Data.DataColumn
        
        Private columnTMP030 As Global.System.Data.DataColumn
        
        Private columnTMP031 As Global.System.Data.DataColumn
        
        Private columnTMP032 As Global.System.Data.DataColumn
        
        Private columnTMP033 As Global.System.Data.DataColumn
        
        Private columnTMP034 As Global.System.Data.DataColumn
        
        Private columnTMP035 As Global.System.Data.DataColumn
        
        Private columnTMP036 As Global.System.Data.DataColumn
        
        Private columnTMP037 As Global.System.Data.DataColumn
        
        Private columnTMP038 As Global.System.Data.DataColumn
        
        Private columnTMP039 As Global.System.Data.DataColumn
        
        Private columnTMP040 As Global.System.Data.DataColumn
        
        Private columnTMP041 As Global.System.Data.DataColumn
        
        Private columnTMP042 As Global.System.Data.DataColumn
        
        Private columnTMP043 As Global.System.Data.DataColumn
        
        Private columnTMP044 As Global.System.Data.DataColumn
        
        Private columnTMP045 As Global.System.Data.DataColumn
        
        Private columnTMP046 As Global.System.Data.DataColumn
        
        Private columnTMP047 As Global.System.Data.DataColumn
        
        Private columnTMP048 As Global.System.Data.DataColumn
        
        Private columnTMP049 As Global.System.Data.DataColumn
        
        Private columnTMP050 As Global.System.Data.DataColumn
        
        Private columnTMP051 As Global.System.Data.DataColumn
        
        Private columnTMP052 As Global.System.Data.DataColumn
        
        Private columnTMP053 As Global.System.Data.DataColumn
        
        Private columnTMP054 As Global.System.Data.DataColumn
        
        Private columnTMP055 As Global.System.Data.DataColumn
        
        Private columnTMP056 As Global.System.Data.DataColumn
        
        Private columnTMP057 As Global.System.Data.DataColumn
        
        Private columnTMP058 As Global.System.Data.DataColumn
        
        Private columnTMP059 As Global.System.Data.DataColumn
        
        Private columnTMP060 As Global.System.Data.DataColumn
        
        Private columnTMP061 As Global.System.Data.DataColumn
        
        Private columnTMP062 As Global.System.Data.DataColumn
        
        Private columnTMP063 As Global.System.Data.DataColumn
        
        Private columnTMP064 As Global.System.Data.DataColumn
        
        Private columnTMP065 As Global.System.Data.DataColumn
        
        Private columnTMP066 As Global.System.Data.DataColumn
        
        Private columnTMP067 As Global.System.Data.DataColumn
        
        Private columnTMP068 As Global.System.Data.DataColumn
        
        Private columnTMP069 As Global.System.Data.DataColumn
        
        Private columnTMP070 As Global.System.Data.DataColumn
        
        Private columnTMP071 As Global.System.Data.DataColumn
        
        Private columnTMP072 As Global.System.Data.DataColumn
        
        Private columnTMP073 As Global.System.Data.DataColumn
        
        Private columnTMP074 As Global.System.Data.DataColumn
        
        Private columnTMP075 As Global.System.Data.DataColumn
        
        Private columnTMP076 As Global.System.Data.DataColumn
        
        Private columnTMP077 As Global.System.Data.DataColumn
        
        Private columnTMP078 As Global.System.Data.DataColumn
        
        Private columnTMP079 As Global.System.Data.DataColumn
        
        Private columnTMP080 As Global.System.Data.DataColumn
        
        Private columnTMP081 As Global.System.Data.DataColumn
        
        Private columnTMP082 As Global.System.Data.DataColumn
        
        Private columnTMP083 As Global.System.Data.DataColumn
        
        Private columnTMP084 As Global.System.Data.DataColumn
        
        Private columnTMP085 As Global.System.Data.DataColumn
        
        Private columnTMP086 As Global.System.Data.DataColumn
        
        Private columnTMP087 As Global.System.Data.DataColumn
        
        Private columnTMP088 As Global.System.Data.DataColumn
        
        Private columnTMP089 As Global.System.Data.DataColumn
        
        Private columnTMP090 As Global.System.Data.DataColumn
        
        Private columnTMP091 As Global.System.Data.DataColumn
        
        Private columnTMP092 As Global.System.Data.DataColumn
        
        Private columnTMP093 As Global.System.Data.DataColumn
        
        Private columnTMP094 As Global.System.Data.DataColumn
        
        Private columnTMP095 As Global.System.Data.DataColumn
        
        Private columnTMP096 As Global.System.Data.DataColumn
        
        Private columnTMP097 As Global.System.Data.DataColumn
        
        Private columnTMP098 As Global.System.Data.DataColumn
        
        Private columnTMP099 As Global.System.Data.DataColumn
        
        Private columnTMP100 As Global.System.Data.DataColumn
        
        Private columnTMP101 As Global.System.Data.DataColumn
        
        Private columnTMP102 As Global.System.Data.DataColumn
        
        Private columnTMP103 As Global.System.Data.DataColumn
        
        Private columnTMP104 As Global.System.Data.DataColumn
        
        Private columnTMP105 As Global.System.Data.DataColumn
        
        Private columnTMP106 As Global.System.Data.DataColumn
        
        Private columnTMP107 As Global.System.Data.DataColumn
        
        Private columnTMP108 As Global.System.Data.DataColumn
        
        Private columnTMP109 As Global.System.Data.DataColumn
        
        Private columnTMP110 As Global.System.Data.DataColumn
        
        Private columnTMP111 As Global.System.Data.DataColumn
        
        Private columnTMP112 As Global.System.Data.DataColumn
        
        Private columnTMP113 As Global.System.Data.DataColumn
        
        Private columnTMP114 As Global.System.Data.DataColumn
        
        Private columnTMP115 As Global.System.Data.DataColumn
        
        Private columnTMP116 As Global.System.Data.DataColumn
        
        Private columnTMP117 As Global.System.Data.DataColumn
        
        Private columnTMP118 As Global.System.Data.DataColumn
        
        Private columnTMP119 As Global.System.Data.DataColumn
        
        Private columnTMP120 As Global.System.Data.DataColumn
        
        Private columnTMP121 As Global.System.Data.DataColumn
        
        Private columnTMP122 As Global.System.Data.DataColumn
        
        Private columnTMP123 As Global.System.Data.DataColumn
        
        Private columnTMP124 As Global.System.Data.DataColumn
        
        Private columnTMP125 As Global.System.Data.DataColumn
        
        Private columnTMP126 As Global.System.Data.DataColumn
        
        Private columnTMP127 As Global.System.Data.DataColumn
        
        Private columnTMP128 As Global.System.Data.DataColumn
        
        Private columnTMP129 As Global.System.Data.DataColumn
        
        Private columnTMP130 As Global.System.Data.DataColumn
        
        Private columnTMP131 As Global.System.Data.DataColumn
        
        Private columnTMP132 As Global.System.Data.DataColumn
        
        Private columnTMP133 As Global.System.Data.DataColumn
        
        Private columnTMP134 As Global.System.Data.DataColumn
        
        Private columnTMP135 As Global.System.Data.DataColumn
        
        Private columnTMP136 As Global.System.Data.DataColumn
        
        Private columnTMP137 As Global.System.Data.DataColumn
        
        Private columnTMP138 As Global.System.Data.DataColumn
        
        Private columnTMP139 As Global.System.Data.DataColumn
        
        Private columnTMP140 As Global.System.Data.DataColumn
        
        Private columnTMP141 As Global.System.Data.DataColumn
        
        Private columnTMP142 As Global.System.Data.DataColumn
        
        Private columnTMP143 As Global.System.Data.DataColumn
        
        Private columnTMP144 As Global.System.Data.DataColumn
        
        Private columnTMP145 As Global.System.Data.DataColumn
        
        Private columnTMP146 As Global.System.Data.DataColumn
        
        Private columnTMP147 As Global.System.Data.DataColumn
        
        Private columnTMP148 As Global.System.Data.DataColumn
        
        Private columnTMP149 As Global.System.Data.DataColumn
        
        Private columnTMP150 As Global.System.Data.DataColumn
        
        Private columnTMP151 As Global.System.Data.DataColumn
        
        Private columnTMP152 As Global.System.Data.DataColumn
        
        Private columnTMP153 As Global.System.Data.DataColumn
        
        Private columnTMP154 As Global.System.Data.DataColumn
        
        Private columnTMP155 As Global.System.Data.DataColumn
        
        Private columnTMP156 As Global.System.Data.DataColumn
        
        Private columnTMP157 As Global.System.Data.DataColumn
        
        Private columnTMP158 As Global.System.Data.DataColumn
        
        Private columnTMP159 As Global.System.Data.DataColumn
        
        Private columnTMP160 As Global.System.Data.DataColumn
        
        Private columnTMP161 As Global.System.Data.DataColumn
        
        Private columnTMP162 As Global.System.Data.DataColumn
        
        Private columnTMP163 As Global.System.Data.DataColumn
        
        Private columnTMP164 As Global.System.Data.DataColumn
        
        Private columnTMP165 As Global.System.Data.DataColumn
        
        Private columnTMP166 As Global.System.Data.DataColumn
        
        Private columnTMP167 As Global.System.Data.DataColumn
        
        Private columnTMP168 As Global.System.Data.DataColumn
        
        Private columnTMP169 As Global.System.Data.DataColumn
        
        Private columnTMP170 As Global.System.Data.DataColumn
        
        Private columnTMP171 As Global.System.Data.DataColumn
        
        Private columnTMP172 As Global.System.Data.DataColumn
        
        Private columnTMP173 As Global.System.Data.DataColumn
        
        Private columnTMP174 As Global.System.Data.DataColumn
        
        Private columnTMP175 As Global.System.Data.DataColumn
        
        Private columnTMP176 As Global.System.Data.DataColumn
        
        Private columnTMP177 As Global.System.Data.DataColumn
        
        Private columnTMP178 As Global.System.Data.DataColumn
        
        Private columnTMP179 As Global.System.Data.DataColumn
        
        Private columnTMP180 As Global.System.Data.DataColumn
        
        Private columnTMP181 As Global.System.Data.DataColumn
        
        Private columnTMP182 As Global.System.Data.DataColumn
        
        Private columnTMP183 As Global.System.Data.DataColumn
        
        Private columnTMP184 As Global.System.Data.DataColumn
        
        Private columnTMP185 As Global.System.Data.DataColumn
        
        Private columnTMP186 As Global.System.Data.DataColumn
        
        Private columnTMP187 As Global.System.Data.DataColumn
        
        Private columnTMP188 As Global.System.Data.DataColumn
        
        Private columnTMP189 As Global.System.Data.DataColumn
        
        Private columnTMP190 As Global.System.Data.DataColumn
        
        Private columnTMP191 As Global.System.Data.DataColumn
        
        Private columnTMP192 As Global.System.Data.DataColumn
        
        Private columnTMP193 As Global.System.Data.DataColumn
        
        Private columnTMP194 As Global.System.Data.DataColumn
        
        Private columnTMP195 As Global.System.Data.DataColumn
        
        Private columnTMP196 As Global.System.Data.DataColumn
        
        Private columnTMP197 As Global.System.Data.DataColumn
        
        Private columnTMP198 As Global.System.Data.DataColumn
        
        Private columnTMP199 As Global.System.Data.DataColumn
        
        Private columnTMP200 As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnt01 As Global.System.Data.DataColumn
        
        Private columnt02 As Global.System.Data.DataColumn
        
        Private columnt03 As Global.System.Data.DataColumn
        
        Private columnt04 As Global.System.Data.DataColumn
        
        Private columnt05 As Global.System.Data.DataColumn
        
        Private columnt06 As Global.System.Data.DataColumn
        
        Private columnt07 As Global.System.Data.DataColumn
        
        Private columnt08 As Global.System.Data.DataColumn
        
        Private columnt09 As Global.System.Data.DataColumn
        
        Private columnt10 As Global.System.Data.DataColumn
        
        Private columnt11 As Global.System.Data.DataColumn
        
        Private columnt12 As Global.System.Data.DataColumn
        
        Private columnt13 As Global.System.Data.DataColumn
        
        Private columnt14 As Global.System.Data.DataColumn
        
        Private columnt15 As Global.System.Data.DataColumn
        
        Private columnt16 As Global.System.Data.DataColumn
        
        Private columnt17 As Global.System.Data.DataColumn
        
        Private columnt18 As Global.System.Data.DataColumn
        
        Private columnt19 As Global.System.Data.DataColumn
        
        Private columnt20 As Global.System.Data.DataColumn
        
        Private columnt21 As Global.System.Data.DataColumn
        
        Private columnt22 As Global.System.Data.DataColumn
        
        Private columnt23 As Global.System.Data.DataColumn
        
        Private columnt24 As Global.System.Data.DataColumn
        
        Private columnt25 As Global.System.Data.DataColumn
        
        Private columnt26 As Global.System.Data.DataColumn
        
        Private columnt27 As Global.System.Data.DataColumn
        
        Private columnt28 As Global.System.Data.DataColumn
        
        Private columnt29 As Global.System.Data.DataColumn
        
        Private columnt30 As Global.System.Data.DataColumn
        
        Private columnn01 As Global.System.Data.DataColumn
        
        Private columnn02 As Global.System.Data.DataColumn
        
        Private columnn03 As Global.System.Data.DataColumn
        
        Private columnn04 As Global.System.Data.DataColumn
        
        Private columnn05 As Global.System.Data.DataColumn
        
        Private columnn06 As Global.System.Data.DataColumn
        
        Private columnn07 As Global.System.Data.DataColumn
        
        Private columnn08 As Global.System.Data.DataColumn
        
        Private columnn09 As Global.System.Data.DataColumn
        
        Private columnn10 As Global.System.Data.DataColumn
        
        Private columnn11 As Global.System.Data.DataColumn
        
        Private columnn12 As Global.System.Data.DataColumn
        
        Private columnn13 As Global.System.Data.DataColumn
        
        Private columnn14 As Global.System.Data.DataColumn
        
        Private columnn15 As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "W_TmpStampa"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDUtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUtente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDRigaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDRiga
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDipendente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PaginaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPagina
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModelloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModello
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QuadroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuadro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Livello1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLivello1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Livello2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLivello2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Livello3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLivello3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoOrdinamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoOrdinamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrdinamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrdinamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TMP001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP001
            End Get
        End Property
        
    End Class
    
End Class
