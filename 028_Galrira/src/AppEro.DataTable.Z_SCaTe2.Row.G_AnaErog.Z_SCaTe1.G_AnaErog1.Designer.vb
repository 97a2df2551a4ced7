Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_SCaTe2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_SCaTe2Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Z_SCaTe2RowDeleted As Z_SCaTe2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddZ_SCaTe2Row(ByVal row As Z_SCaTe2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddZ_SCaTe2Row(ByVal CodErogante As Integer, ByVal Covo As Short, ByVal Devo As String, ByVal Tipo As String, ByVal INPS As String, ByVal IRPE As String, ByVal TFRA As String, ByVal D201 As String, ByVal D202 As String, ByVal D203 As String, ByVal D204 As String, ByVal D205 As String, ByVal D206 As String, ByVal D207 As String, ByVal D208 As String, ByVal D209 As String, ByVal D210 As String, ByVal Qual As Integer, ByVal Inib As Integer, ByVal Stdc As Boolean, ByVal Prot As Boolean, ByVal STCe As Boolean, ByVal STBo As Boolean, ByVal Modificata As Date, ByVal Utente As String, ByVal T_Modifica As Byte, ByVal Origine As Short, ByVal Protezione As String, ByVal Annotazioni As String, ByVal Istruzioni As String) As Z_SCaTe2Row
            Dim rowZ_SCaTe2Row As Z_SCaTe2Row = CType(Me.NewRow,Z_SCaTe2Row)
            Dim columnValuesArray() As Object = New Object() {CodErogante, Covo, Devo, Tipo, INPS, IRPE, TFRA, D201, D202, D203, D204, D205, D206, D207, D208, D209, D210, Qual, Inib, Stdc, Prot, STCe, STBo, Modificata, Utente, T_Modifica, Origine, Protezione, Annotazioni, Istruzioni}
            rowZ_SCaTe2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_SCaTe2Row)
            Return rowZ_SCaTe2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodEroganteCovo(ByVal CodErogante As Integer, ByVal Covo As Short) As Z_SCaTe2Row
            Return CType(Me.Rows.Find(New Object() {CodErogante, Covo}),Z_SCaTe2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_SCaTe2DataTable = CType(MyBase.Clone,Z_SCaTe2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_SCaTe2DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnCovo = MyBase.Columns("Covo")
            Me.columnDevo = MyBase.Columns("Devo")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnINPS = MyBase.Columns("INPS")
            Me.columnIRPE = MyBase.Columns("IRPE")
            Me.columnTFRA = MyBase.Columns("TFRA")
            Me.columnD201 = MyBase.Columns("D201")
            Me.columnD202 = MyBase.Columns("D202")
            Me.columnD203 = MyBase.Columns("D203")
            Me.columnD204 = MyBase.Columns("D204")
            Me.columnD205 = MyBase.Columns("D205")
            Me.columnD206 = MyBase.Columns("D206")
            Me.columnD207 = MyBase.Columns("D207")
            Me.columnD208 = MyBase.Columns("D208")
            Me.columnD209 = MyBase.Columns("D209")
            Me.columnD210 = MyBase.Columns("D210")
            Me.columnQual = MyBase.Columns("Qual")
            Me.columnInib = MyBase.Columns("Inib")
            Me.columnStdc = MyBase.Columns("Stdc")
            Me.columnProt = MyBase.Columns("Prot")
            Me.columnSTCe = MyBase.Columns("STCe")
            Me.columnSTBo = MyBase.Columns("STBo")
            Me.columnModificata = MyBase.Columns("Modificata")
            Me.columnUtente = MyBase.Columns("Utente")
            Me.columnT_Modifica = MyBase.Columns("T_Modifica")
            Me.columnOrigine = MyBase.Columns("Origine")
            Me.columnProtezione = MyBase.Columns("Protezione")
            Me.columnAnnotazioni = MyBase.Columns("Annotazioni")
            Me.columnIstruzioni = MyBase.Columns("Istruzioni")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnCovo = New Global.System.Data.DataColumn("Covo", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCovo)
            Me.columnDevo = New Global.System.Data.DataColumn("Devo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDevo)
            Me.columnTipo = New Global.System.Data.DataColumn("Tipo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo)
            Me.columnINPS = New Global.System.Data.DataColumn("INPS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINPS)
            Me.columnIRPE = New Global.System.Data.DataColumn("IRPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIRPE)
            Me.columnTFRA = New Global.System.Data.DataColumn("TFRA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTFRA)
            Me.columnD201 = New Global.System.Data.DataColumn("D201", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD201)
            Me.columnD202 = New Global.System.Data.DataColumn("D202", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD202)
            Me.columnD203 = New Global.System.Data.DataColumn("D203", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD203)
            Me.columnD204 = New Global.System.Data.DataColumn("D204", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD204)
            Me.columnD205 = New Global.System.Data.DataColumn("D205", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD205)
            Me.columnD206 = New Global.System.Data.DataColumn("D206", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD206)
            Me.columnD207 = New Global.System.Data.DataColumn("D207", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD207)
            Me.columnD208 = New Global.System.Data.DataColumn("D208", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD208)
            Me.columnD209 = New Global.System.Data.DataColumn("D209", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD209)
            Me.columnD210 = New Global.System.Data.DataColumn("D210", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD210)
            Me.columnQual = New Global.System.Data.DataColumn("Qual", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQual)
            Me.columnInib = New Global.System.Data.DataColumn("Inib", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInib)
            Me.columnStdc = New Global.System.Data.DataColumn("Stdc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStdc)
            Me.columnProt = New Global.System.Data.DataColumn("Prot", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProt)
            Me.columnSTCe = New Global.System.Data.DataColumn("STCe", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTCe)
            Me.columnSTBo = New Global.System.Data.DataColumn("STBo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTBo)
            Me.columnModificata = New Global.System.Data.DataColumn("Modificata", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModificata)
            Me.columnUtente = New Global.System.Data.DataColumn("Utente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtente)
            Me.columnT_Modifica = New Global.System.Data.DataColumn("T_Modifica", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Modifica)
            Me.columnOrigine = New Global.System.Data.DataColumn("Origine", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrigine)
            Me.columnProtezione = New Global.System.Data.DataColumn("Protezione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProtezione)
            Me.columnAnnotazioni = New Global.System.Data.DataColumn("Annotazioni", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnnotazioni)
            Me.columnIstruzioni = New Global.System.Data.DataColumn("Istruzioni", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIstruzioni)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodErogante, Me.columnCovo}, true))
            Me.columnCodErogante.AllowDBNull = false
            Me.columnCovo.AllowDBNull = false
            Me.columnDevo.MaxLength = 25
            Me.columnTipo.MaxLength = 1
            Me.columnINPS.MaxLength = 1
            Me.columnIRPE.MaxLength = 1
            Me.columnTFRA.MaxLength = 1
            Me.columnD201.MaxLength = 1
            Me.columnD202.MaxLength = 1
            Me.columnD203.MaxLength = 1
            Me.columnD204.MaxLength = 1
            Me.columnD205.MaxLength = 1
            Me.columnD206.MaxLength = 1
            Me.columnD207.MaxLength = 1
            Me.columnD208.MaxLength = 1
            Me.columnD209.MaxLength = 1
            Me.columnD210.MaxLength = 1
            Me.columnUtente.MaxLength = 25
            Me.columnProtezione.MaxLength = 255
            Me.columnAnnotazioni.MaxLength = 1000
            Me.columnIstruzioni.MaxLength = 1073741823
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewZ_SCaTe2Row() As Z_SCaTe2Row
            Return CType(Me.NewRow,Z_SCaTe2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_SCaTe2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_SCaTe2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Z_SCaTe2RowChangedEvent) Is Nothing) Then
                RaiseEvent Z_SCaTe2RowChanged(Me, New Z_SCaTe2RowChangeEvent(CType(e.Row,Z_SCaTe2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Z_SCaTe2RowChangingEvent) Is Nothing) Then
                RaiseEvent Z_SCaTe2RowChanging(Me, New Z_SCaTe2RowChangeEvent(CType(e.Row,Z_SCaTe2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Z_SCaTe2RowDeletedEvent) Is Nothing) Then
                RaiseEvent Z_SCaTe2RowDeleted(Me, New Z_SCaTe2RowChangeEvent(CType(e.Row,Z_SCaTe2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Z_SCaTe2RowDeletingEvent) Is Nothing) Then
                RaiseEvent Z_SCaTe2RowDeleting(Me, New Z_SCaTe2RowChangeEvent(CType(e.Row,Z_SCaTe2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveZ_SCaTe2Row(ByVal row As Z_SCaTe2Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
            attribute2.FixedValue = "Z_SCaTe2DataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class G_AnaErogRow
        Inherits Global.System.Data.DataRow
        
        Private tableG_AnaErog As G_AnaErogDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableG_AnaErog = CType(Me.Table,G_AnaErogDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodErogante() As Short
            Get
                Return CType(Me(Me.tableG_AnaErog.CodEroganteColumn),Short)
            End Get
            Set
                Me(Me.tableG_AnaErog.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property debr() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.debrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'debr' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.debrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsdebrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.debrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetdebrNull()
            Me(Me.tableG_AnaErog.debrColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class Z_SCaTe1Row
        Inherits Global.System.Data.DataRow
        
        Private tableZ_SCaTe1 As Z_SCaTe1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_SCaTe1 = CType(Me.Table,Z_SCaTe1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe1.CodEroganteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodErogante' nella tabella 'Z_SCaTe1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe1.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Devo() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe1.DevoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Devo' nella tabella 'Z_SCaTe1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe1.DevoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Dev() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe1.Cod_DevColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cod_Dev' nella tabella 'Z_SCaTe1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe1.Cod_DevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Covo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe1.CovoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Covo' nella tabella 'Z_SCaTe1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe1.CovoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe1.CodEroganteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_SCaTe1.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDevoNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe1.DevoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDevoNull()
            Me(Me.tableZ_SCaTe1.DevoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_DevNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe1.Cod_DevColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_DevNull()
            Me(Me.tableZ_SCaTe1.Cod_DevColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCovoNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe1.CovoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCovoNull()
            Me(Me.tableZ_SCaTe1.CovoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class G_AnaErog1Row
        Inherits Global.System.Data.DataRow
        
        Private tableG_AnaErog1 As G_AnaErog1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableG_AnaErog1 = CType(Me.Table,G_AnaErog1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodErogante() As Short
            Get
                Return CType(Me(Me.tableG_AnaErog1.CodEroganteColumn),Short)
            End Get
            Set
                Me(Me.tableG_AnaErog1.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property debr() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog1.debrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'debr' nella tabella 'G_AnaErog1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog1.debrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ErogD() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog1.ErogDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ErogD' nella tabella 'G_AnaErog1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog1.ErogDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
