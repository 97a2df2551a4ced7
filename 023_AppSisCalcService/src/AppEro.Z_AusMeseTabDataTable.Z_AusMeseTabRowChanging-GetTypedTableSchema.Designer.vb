Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_AusMeseTabDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_AusMeseTabRow)
        
        Private columnCodErogante As Global.System.Data.DataColumn
        
        Private columnDesp As Global.System.Data.DataColumn
        
        Private columnDat1 As Global.System.Data.DataColumn
        
        Private columnDat2 As Global.System.Data.DataColumn
        
        Private columnDat3 As Global.System.Data.DataColumn
        
        Private columnDat4 As Global.System.Data.DataColumn
        
        Private columnNum1 As Global.System.Data.DataColumn
        
        Private columnNum2 As Global.System.Data.DataColumn
        
        Private columnNum3 As Global.System.Data.DataColumn
        
        Private columnNum4 As Global.System.Data.DataColumn
        
        Private columnNum5 As Global.System.Data.DataColumn
        
        Private columnNum6 As Global.System.Data.DataColumn
        
        Private columnNum7 As Global.System.Data.DataColumn
        
        Private columnNum8 As Global.System.Data.DataColumn
        
        Private columnNum9 As Global.System.Data.DataColumn
        
        Private columnNum10 As Global.System.Data.DataColumn
        
        Private columnNum11 As Global.System.Data.DataColumn
        
        Private columnNum12 As Global.System.Data.DataColumn
        
        Private columnNum13 As Global.System.Data.DataColumn
        
        Private columnNum14 As Global.System.Data.DataColumn
        
        Private columnNum15 As Global.System.Data.DataColumn
        
        Private columnNum16 As Global.System.Data.DataColumn
        
        Private columnNum17 As Global.System.Data.DataColumn
        
        Private columnNum18 As Global.System.Data.DataColumn
        
        Private columnNum19 As Global.System.Data.DataColumn
        
        Private columnNum20 As Global.System.Data.DataColumn
        
        Private columnNum21 As Global.System.Data.DataColumn
        
        Private columnNum22 As Global.System.Data.DataColumn
        
        Private columnNum23 As Global.System.Data.DataColumn
        
        Private columnNum24 As Global.System.Data.DataColumn
        
        Private columnNum25 As Global.System.Data.DataColumn
        
        Private columnNum26 As Global.System.Data.DataColumn
        
        Private columnNum27 As Global.System.Data.DataColumn
        
        Private columnNum28 As Global.System.Data.DataColumn
        
        Private columnNum29 As Global.System.Data.DataColumn
        
        Private columnNum30 As Global.System.Data.DataColumn
        
        Private columnNum31 As Global.System.Data.DataColumn
        
        Private columnNum32 As Global.System.Data.DataColumn
        
        Private columnNum33 As Global.System.Data.DataColumn
        
        Private columnNum34 As Global.System.Data.DataColumn
        
        Private columnNum35 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_AusMeseTabRowChanging As Z_AusMeseTabRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_AusMeseTabRowChanged As Z_AusMeseTabRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_AusMeseTabRowDeleting As Z_AusMeseTabRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_AusMeseTabRowDeleted As Z_AusMeseTabRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddZ_AusMeseTabRow(ByVal row As Z_AusMeseTabRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddZ_AusMeseTabRow(ByVal CodErogante As Integer, ByVal Desp As String, ByVal Dat1 As String, ByVal Dat2 As String, ByVal Dat3 As String, ByVal Dat4 As String, ByVal Num1 As Decimal, ByVal Num2 As Decimal, ByVal Num3 As Decimal, ByVal Num4 As Decimal, ByVal Num5 As Decimal, ByVal Num6 As Decimal, ByVal Num7 As Decimal, ByVal Num8 As Decimal, ByVal Num9 As Decimal, ByVal Num10 As Decimal, ByVal Num11 As Decimal, ByVal Num12 As Decimal, ByVal Num13 As Decimal, ByVal Num14 As Decimal, ByVal Num15 As Decimal, ByVal Num16 As Decimal, ByVal Num17 As Decimal, ByVal Num18 As Decimal, ByVal Num19 As Decimal, ByVal Num20 As Decimal, ByVal Num21 As Decimal, ByVal Num22 As Decimal, ByVal Num23 As Decimal, ByVal Num24 As Decimal, ByVal Num25 As Decimal, ByVal Num26 As Decimal, ByVal Num27 As Decimal, ByVal Num28 As Decimal, ByVal Num29 As Decimal, ByVal Num30 As Decimal, ByVal Num31 As Decimal, ByVal Num32 As Decimal, ByVal Num33 As Decimal, ByVal Num34 As Decimal, ByVal Num35 As Decimal) As Z_AusMeseTabRow
            Dim rowZ_AusMeseTabRow As Z_AusMeseTabRow = CType(Me.NewRow,Z_AusMeseTabRow)
            Dim columnValuesArray() As Object = New Object() {CodErogante, Desp, Dat1, Dat2, Dat3, Dat4, Num1, Num2, Num3, Num4, Num5, Num6, Num7, Num8, Num9, Num10, Num11, Num12, Num13, Num14, Num15, Num16, Num17, Num18, Num19, Num20, Num21, Num22, Num23, Num24, Num25, Num26, Num27, Num28, Num29, Num30, Num31, Num32, Num33, Num34, Num35}
            rowZ_AusMeseTabRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_AusMeseTabRow)
            Return rowZ_AusMeseTabRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCodErogante(ByVal CodErogante As Integer) As Z_AusMeseTabRow
            Return CType(Me.Rows.Find(New Object() {CodErogante}),Z_AusMeseTabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_AusMeseTabDataTable = CType(MyBase.Clone,Z_AusMeseTabDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_AusMeseTabDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnDesp = MyBase.Columns("Desp")
            Me.columnDat1 = MyBase.Columns("Dat1")
            Me.columnDat2 = MyBase.Columns("Dat2")
            Me.columnDat3 = MyBase.Columns("Dat3")
            Me.columnDat4 = MyBase.Columns("Dat4")
            Me.columnNum1 = MyBase.Columns("Num1")
            Me.columnNum2 = MyBase.Columns("Num2")
            Me.columnNum3 = MyBase.Columns("Num3")
            Me.columnNum4 = MyBase.Columns("Num4")
            Me.columnNum5 = MyBase.Columns("Num5")
            Me.columnNum6 = MyBase.Columns("Num6")
            Me.columnNum7 = MyBase.Columns("Num7")
            Me.columnNum8 = MyBase.Columns("Num8")
            Me.columnNum9 = MyBase.Columns("Num9")
            Me.columnNum10 = MyBase.Columns("Num10")
            Me.columnNum11 = MyBase.Columns("Num11")
            Me.columnNum12 = MyBase.Columns("Num12")
            Me.columnNum13 = MyBase.Columns("Num13")
            Me.columnNum14 = MyBase.Columns("Num14")
            Me.columnNum15 = MyBase.Columns("Num15")
            Me.columnNum16 = MyBase.Columns("Num16")
            Me.columnNum17 = MyBase.Columns("Num17")
            Me.columnNum18 = MyBase.Columns("Num18")
            Me.columnNum19 = MyBase.Columns("Num19")
            Me.columnNum20 = MyBase.Columns("Num20")
            Me.columnNum21 = MyBase.Columns("Num21")
            Me.columnNum22 = MyBase.Columns("Num22")
            Me.columnNum23 = MyBase.Columns("Num23")
            Me.columnNum24 = MyBase.Columns("Num24")
            Me.columnNum25 = MyBase.Columns("Num25")
            Me.columnNum26 = MyBase.Columns("Num26")
            Me.columnNum27 = MyBase.Columns("Num27")
            Me.columnNum28 = MyBase.Columns("Num28")
            Me.columnNum29 = MyBase.Columns("Num29")
            Me.columnNum30 = MyBase.Columns("Num30")
            Me.columnNum31 = MyBase.Columns("Num31")
            Me.columnNum32 = MyBase.Columns("Num32")
            Me.columnNum33 = MyBase.Columns("Num33")
            Me.columnNum34 = MyBase.Columns("Num34")
            Me.columnNum35 = MyBase.Columns("Num35")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnDesp = New Global.System.Data.DataColumn("Desp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesp)
            Me.columnDat1 = New Global.System.Data.DataColumn("Dat1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDat1)
            Me.columnDat2 = New Global.System.Data.DataColumn("Dat2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDat2)
            Me.columnDat3 = New Global.System.Data.DataColumn("Dat3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDat3)
            Me.columnDat4 = New Global.System.Data.DataColumn("Dat4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDat4)
            Me.columnNum1 = New Global.System.Data.DataColumn("Num1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum1)
            Me.columnNum2 = New Global.System.Data.DataColumn("Num2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum2)
            Me.columnNum3 = New Global.System.Data.DataColumn("Num3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum3)
            Me.columnNum4 = New Global.System.Data.DataColumn("Num4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum4)
            Me.columnNum5 = New Global.System.Data.DataColumn("Num5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum5)
            Me.columnNum6 = New Global.System.Data.DataColumn("Num6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum6)
            Me.columnNum7 = New Global.System.Data.DataColumn("Num7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum7)
            Me.columnNum8 = New Global.System.Data.DataColumn("Num8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum8)
            Me.columnNum9 = New Global.System.Data.DataColumn("Num9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum9)
            Me.columnNum10 = New Global.System.Data.DataColumn("Num10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum10)
            Me.columnNum11 = New Global.System.Data.DataColumn("Num11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum11)
            Me.columnNum12 = New Global.System.Data.DataColumn("Num12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum12)
            Me.columnNum13 = New Global.System.Data.DataColumn("Num13", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum13)
            Me.columnNum14 = New Global.System.Data.DataColumn("Num14", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum14)
            Me.columnNum15 = New Global.System.Data.DataColumn("Num15", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum15)
            Me.columnNum16 = New Global.System.Data.DataColumn("Num16", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum16)
            Me.columnNum17 = New Global.System.Data.DataColumn("Num17", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum17)
            Me.columnNum18 = New Global.System.Data.DataColumn("Num18", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum18)
            Me.columnNum19 = New Global.System.Data.DataColumn("Num19", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum19)
            Me.columnNum20 = New Global.System.Data.DataColumn("Num20", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum20)
            Me.columnNum21 = New Global.System.Data.DataColumn("Num21", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum21)
            Me.columnNum22 = New Global.System.Data.DataColumn("Num22", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum22)
            Me.columnNum23 = New Global.System.Data.DataColumn("Num23", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum23)
            Me.columnNum24 = New Global.System.Data.DataColumn("Num24", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum24)
            Me.columnNum25 = New Global.System.Data.DataColumn("Num25", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum25)
            Me.columnNum26 = New Global.System.Data.DataColumn("Num26", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum26)
            Me.columnNum27 = New Global.System.Data.DataColumn("Num27", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum27)
            Me.columnNum28 = New Global.System.Data.DataColumn("Num28", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum28)
            Me.columnNum29 = New Global.System.Data.DataColumn("Num29", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum29)
            Me.columnNum30 = New Global.System.Data.DataColumn("Num30", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum30)
            Me.columnNum31 = New Global.System.Data.DataColumn("Num31", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum31)
            Me.columnNum32 = New Global.System.Data.DataColumn("Num32", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum32)
            Me.columnNum33 = New Global.System.Data.DataColumn("Num33", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum33)
            Me.columnNum34 = New Global.System.Data.DataColumn("Num34", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum34)
            Me.columnNum35 = New Global.System.Data.DataColumn("Num35", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum35)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodErogante}, true))
            Me.columnCodErogante.AllowDBNull = false
            Me.columnCodErogante.Unique = true
            Me.columnDesp.MaxLength = 25
            Me.columnDat1.MaxLength = 10
            Me.columnDat2.MaxLength = 10
            Me.columnDat3.MaxLength = 10
            Me.columnDat4.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewZ_AusMeseTabRow() As Z_AusMeseTabRow
            Return CType(Me.NewRow,Z_AusMeseTabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_AusMeseTabRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_AusMeseTabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Z_AusMeseTabRowChangedEvent) Is Nothing) Then
                RaiseEvent Z_AusMeseTabRowChanged(Me, New Z_AusMeseTabRowChangeEvent(CType(e.Row,Z_AusMeseTabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Z_AusMeseTabRowChangingEvent) Is Nothing) Then
                RaiseEvent Z_AusMeseTabRowChanging(Me, New Z_AusMeseTabRowChangeEvent(CType(e.Row,Z_AusMeseTabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Z_AusMeseTabRowDeletedEvent) Is Nothing) Then
                RaiseEvent Z_AusMeseTabRowDeleted(Me, New Z_AusMeseTabRowChangeEvent(CType(e.Row,Z_AusMeseTabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Z_AusMeseTabRowDeletingEvent) Is Nothing) Then
                RaiseEvent Z_AusMeseTabRowDeleting(Me, New Z_AusMeseTabRowChangeEvent(CType(e.Row,Z_AusMeseTabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveZ_AusMeseTabRow(ByVal row As Z_AusMeseTabRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AppEro = New AppEro()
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
            attribute2.FixedValue = "Z_AusMeseTabDataTable"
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
