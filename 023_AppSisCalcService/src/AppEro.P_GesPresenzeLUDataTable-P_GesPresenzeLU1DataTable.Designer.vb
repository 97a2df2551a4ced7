Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class P_GesPresenzeLUDataTable
        Inherits Global.System.Data.TypedTableBase(Of P_GesPresenzeLURow)
        
        Private columnCodErogante As Global.System.Data.DataColumn
        
        Private columnPeri As Global.System.Data.DataColumn
        
        Private columnCodDipendente As Global.System.Data.DataColumn
        
        Private columnCodi As Global.System.Data.DataColumn
        
        Private columntVmor As Global.System.Data.DataColumn
        
        Private columntVmgg As Global.System.Data.DataColumn
        
        Private columng01 As Global.System.Data.DataColumn
        
        Private columng02 As Global.System.Data.DataColumn
        
        Private columng03 As Global.System.Data.DataColumn
        
        Private columng04 As Global.System.Data.DataColumn
        
        Private columng05 As Global.System.Data.DataColumn
        
        Private columng06 As Global.System.Data.DataColumn
        
        Private columng07 As Global.System.Data.DataColumn
        
        Private columng08 As Global.System.Data.DataColumn
        
        Private columng09 As Global.System.Data.DataColumn
        
        Private columng10 As Global.System.Data.DataColumn
        
        Private columng11 As Global.System.Data.DataColumn
        
        Private columng12 As Global.System.Data.DataColumn
        
        Private columng13 As Global.System.Data.DataColumn
        
        Private columng14 As Global.System.Data.DataColumn
        
        Private columng15 As Global.System.Data.DataColumn
        
        Private columng16 As Global.System.Data.DataColumn
        
        Private columng17 As Global.System.Data.DataColumn
        
        Private columng18 As Global.System.Data.DataColumn
        
        Private columng19 As Global.System.Data.DataColumn
        
        Private columng20 As Global.System.Data.DataColumn
        
        Private columng21 As Global.System.Data.DataColumn
        
        Private columng22 As Global.System.Data.DataColumn
        
        Private columng23 As Global.System.Data.DataColumn
        
        Private columng24 As Global.System.Data.DataColumn
        
        Private columng25 As Global.System.Data.DataColumn
        
        Private columng26 As Global.System.Data.DataColumn
        
        Private columng27 As Global.System.Data.DataColumn
        
        Private columng28 As Global.System.Data.DataColumn
        
        Private columng29 As Global.System.Data.DataColumn
        
        Private columng30 As Global.System.Data.DataColumn
        
        Private columng31 As Global.System.Data.DataColumn
        
        Private columnCofi As Global.System.Data.DataColumn
        
        Private columnBlocco As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnPeri = New Global.System.Data.DataColumn("Peri", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeri)
            Me.columnCodDipendente = New Global.System.Data.DataColumn("CodDipendente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDipendente)
            Me.columnCodi = New Global.System.Data.DataColumn("Codi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodi)
            Me.columntVmor = New Global.System.Data.DataColumn("tVmor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntVmor)
            Me.columntVmgg = New Global.System.Data.DataColumn("tVmgg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntVmgg)
            Me.columng01 = New Global.System.Data.DataColumn("g01", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng01)
            Me.columng02 = New Global.System.Data.DataColumn("g02", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng02)
            Me.columng03 = New Global.System.Data.DataColumn("g03", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng03)
            Me.columng04 = New Global.System.Data.DataColumn("g04", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng04)
            Me.columng05 = New Global.System.Data.DataColumn("g05", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng05)
            Me.columng06 = New Global.System.Data.DataColumn("g06", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng06)
            Me.columng07 = New Global.System.Data.DataColumn("g07", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng07)
            Me.columng08 = New Global.System.Data.DataColumn("g08", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng08)
            Me.columng09 = New Global.System.Data.DataColumn("g09", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng09)
            Me.columng10 = New Global.System.Data.DataColumn("g10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng10)
            Me.columng11 = New Global.System.Data.DataColumn("g11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng11)
            Me.columng12 = New Global.System.Data.DataColumn("g12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng12)
            Me.columng13 = New Global.System.Data.DataColumn("g13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng13)
            Me.columng14 = New Global.System.Data.DataColumn("g14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng14)
            Me.columng15 = New Global.System.Data.DataColumn("g15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng15)
            Me.columng16 = New Global.System.Data.DataColumn("g16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng16)
            Me.columng17 = New Global.System.Data.DataColumn("g17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng17)
            Me.columng18 = New Global.System.Data.DataColumn("g18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng18)
            Me.columng19 = New Global.System.Data.DataColumn("g19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng19)
            Me.columng20 = New Global.System.Data.DataColumn("g20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng20)
            Me.columng21 = New Global.System.Data.DataColumn("g21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng21)
            Me.columng22 = New Global.System.Data.DataColumn("g22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng22)
            Me.columng23 = New Global.System.Data.DataColumn("g23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng23)
            Me.columng24 = New Global.System.Data.DataColumn("g24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng24)
            Me.columng25 = New Global.System.Data.DataColumn("g25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng25)
            Me.columng26 = New Global.System.Data.DataColumn("g26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng26)
            Me.columng27 = New Global.System.Data.DataColumn("g27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng27)
            Me.columng28 = New Global.System.Data.DataColumn("g28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng28)
            Me.columng29 = New Global.System.Data.DataColumn("g29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng29)
            Me.columng30 = New Global.System.Data.DataColumn("g30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng30)
            Me.columng31 = New Global.System.Data.DataColumn("g31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columng31)
            Me.columnCofi = New Global.System.Data.DataColumn("Cofi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCofi)
            Me.columnBlocco = New Global.System.Data.DataColumn("Blocco", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBlocco)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodErogante, Me.columnPeri, Me.columnCodDipendente, Me.columnCodi}, true))
            Me.columnCodErogante.AllowDBNull = false
            Me.columnPeri.AllowDBNull = false
            Me.columnPeri.MaxLength = 7
            Me.columnCodDipendente.AllowDBNull = false
            Me.columnCodi.AllowDBNull = false
            Me.columng01.MaxLength = 5
            Me.columng02.MaxLength = 5
            Me.columng03.MaxLength = 5
            Me.columng04.MaxLength = 5
            Me.columng05.MaxLength = 5
            Me.columng06.MaxLength = 5
            Me.columng07.MaxLength = 5
            Me.columng08.MaxLength = 5
            Me.columng09.MaxLength = 5
            Me.columng10.MaxLength = 5
            Me.columng11.MaxLength = 5
            Me.columng12.MaxLength = 5
            Me.columng13.MaxLength = 5
            Me.columng14.MaxLength = 5
            Me.columng15.MaxLength = 5
            Me.columng16.MaxLength = 5
            Me.columng17.MaxLength = 5
            Me.columng18.MaxLength = 5
            Me.columng19.MaxLength = 5
            Me.columng20.MaxLength = 5
            Me.columng21.MaxLength = 5
            Me.columng22.MaxLength = 5
            Me.columng23.MaxLength = 5
            Me.columng24.MaxLength = 5
            Me.columng25.MaxLength = 5
            Me.columng26.MaxLength = 5
            Me.columng27.MaxLength = 5
            Me.columng28.MaxLength = 5
            Me.columng29.MaxLength = 5
            Me.columng30.MaxLength = 5
            Me.columng31.MaxLength = 5
            Me.columnCofi.MaxLength = 16
            Me.columnDescrizione.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewP_GesPresenzeLURow() As P_GesPresenzeLURow
            Return CType(Me.NewRow,P_GesPresenzeLURow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New P_GesPresenzeLURow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(P_GesPresenzeLURow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent P_GesPresenzeLURowChanged(Me, New P_GesPresenzeLURowChangeEvent(CType(e.Row,P_GesPresenzeLURow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent P_GesPresenzeLURowChanging(Me, New P_GesPresenzeLURowChangeEvent(CType(e.Row,P_GesPresenzeLURow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent P_GesPresenzeLURowDeleted(Me, New P_GesPresenzeLURowChangeEvent(CType(e.Row,P_GesPresenzeLURow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent P_GesPresenzeLURowDeleting(Me, New P_GesPresenzeLURowChangeEvent(CType(e.Row,P_GesPresenzeLURow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveP_GesPresenzeLURow(ByVal row As P_GesPresenzeLURow)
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
            attribute2.FixedValue = "P_GesPresenzeLUDataTable"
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
    Partial Public Class P_GesPresenzeLU1DataTable
        Inherits Global.System.Data.TypedTableBase(Of P_GesPresenzeLU1Row)
        
        Private columnCodDipendente As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "P_GesPresenzeLU1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDipendente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As P_GesPresenzeLU1Row
            Get
                Return CType(Me.Rows(index),P_GesPresenzeLU1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event P_GesPresenzeLU1RowChanging As P_GesPresenzeLU1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event P_GesPresenzeLU1RowChanged As P_GesPresenzeLU1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event P_GesPresenzeLU1RowDeleting As P_GesPresenzeLU1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event P_GesPresenzeLU1RowDeleted As P_GesPresenzeLU1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddP_GesPresenzeLU1Row(ByVal row As P_GesPresenzeLU1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddP_GesPresenzeLU1Row(ByVal CodDipendente As Integer) As P_GesPresenzeLU1Row
            Dim rowP_GesPresenzeLU1Row As P_GesPresenzeLU1Row = CType(Me.NewRow,P_GesPresenzeLU1Row)
            Dim columnValuesArray() As Object = New Object() {CodDipendente}
            rowP_GesPresenzeLU1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowP_GesPresenzeLU1Row)
            Return rowP_GesPresenzeLU1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As P_GesPresenzeLU1DataTable = CType(MyBase.Clone,P_GesPresenzeLU1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New P_GesPresenzeLU1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodDipendente = MyBase.Columns("CodDipendente")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodDipendente = New Global.System.Data.DataColumn("CodDipendente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDipendente)
            Me.columnCodDipendente.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewP_GesPresenzeLU1Row() As P_GesPresenzeLU1Row
            Return CType(Me.NewRow,P_GesPresenzeLU1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New P_GesPresenzeLU1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(P_GesPresenzeLU1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent P_GesPresenzeLU1RowChanged(Me, New P_GesPresenzeLU1RowChangeEvent(CType(e.Row,P_GesPresenzeLU1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent P_GesPresenzeLU1RowChanging(Me, New P_GesPresenzeLU1RowChangeEvent(CType(e.Row,P_GesPresenzeLU1Row), e.Action))
        End Sub
    End Class
    
End Class
