Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_TabFilialiDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_TabFilialiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnCodice = New Global.System.Data.DataColumn("Codice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodice)
            Me.columnRags = New Global.System.Data.DataColumn("Rags", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRags)
            Me.columnIndi = New Global.System.Data.DataColumn("Indi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndi)
            Me.columnCoap = New Global.System.Data.DataColumn("Coap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoap)
            Me.columnComu = New Global.System.Data.DataColumn("Comu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComu)
            Me.columnProv = New Global.System.Data.DataColumn("Prov", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProv)
            Me.columnMain = New Global.System.Data.DataColumn("Main", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMain)
            Me.columnSein = New Global.System.Data.DataColumn("Sein", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSein)
            Me.columnTiat = New Global.System.Data.DataColumn("Tiat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTiat)
            Me.columnCsap = New Global.System.Data.DataColumn("Csap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsap)
            Me.columnFila = New Global.System.Data.DataColumn("Fila", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFila)
            Me.columnDmqi = New Global.System.Data.DataColumn("Dmqi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDmqi)
            Me.columnCois = New Global.System.Data.DataColumn("Cois", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCois)
            Me.columnCsc1 = New Global.System.Data.DataColumn("Csc1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsc1)
            Me.columnCoau = New Global.System.Data.DataColumn("Coau", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoau)
            Me.columnCCin = New Global.System.Data.DataColumn("CCin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCin)
            Me.columnSias = New Global.System.Data.DataColumn("Sias", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSias)
            Me.columnMail = New Global.System.Data.DataColumn("Mail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMail)
            Me.columnVota = New Global.System.Data.DataColumn("Vota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVota)
            Me.columnGein = New Global.System.Data.DataColumn("Gein", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGein)
            Me.columnMaen = New Global.System.Data.DataColumn("Maen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaen)
            Me.columnCaim = New Global.System.Data.DataColumn("Caim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaim)
            Me.columnCsen = New Global.System.Data.DataColumn("Csen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsen)
            Me.columnInpd = New Global.System.Data.DataColumn("Inpd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInpd)
            Me.columnCofr = New Global.System.Data.DataColumn("Cofr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCofr)
            Me.columnCclr = New Global.System.Data.DataColumn("Cclr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCclr)
            Me.columnColr = New Global.System.Data.DataColumn("Colr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColr)
            Me.columnNolr = New Global.System.Data.DataColumn("Nolr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNolr)
            Me.columnSelr = New Global.System.Data.DataColumn("Selr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelr)
            Me.columnDnlr = New Global.System.Data.DataColumn("Dnlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDnlr)
            Me.columnCnlr = New Global.System.Data.DataColumn("Cnlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCnlr)
            Me.columnPnlr = New Global.System.Data.DataColumn("Pnlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPnlr)
            Me.columnInlr = New Global.System.Data.DataColumn("Inlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInlr)
            Me.columnCrlr = New Global.System.Data.DataColumn("Crlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrlr)
            Me.columnCplr = New Global.System.Data.DataColumn("Cplr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCplr)
            Me.columnPrlr = New Global.System.Data.DataColumn("Prlr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrlr)
            Me.columnTelr = New Global.System.Data.DataColumn("Telr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelr)
            Me.columnIndiUL = New Global.System.Data.DataColumn("IndiUL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndiUL)
            Me.columnCoapUL = New Global.System.Data.DataColumn("CoapUL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoapUL)
            Me.columnComuUL = New Global.System.Data.DataColumn("ComuUL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComuUL)
            Me.columnProvUL = New Global.System.Data.DataColumn("ProvUL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvUL)
            Me.columnCComUL = New Global.System.Data.DataColumn("CComUL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCComUL)
            Me.columnnTelUL = New Global.System.Data.DataColumn("nTelUL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnTelUL)
            Me.columnnFaxUL = New Global.System.Data.DataColumn("nFaxUL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnFaxUL)
            Me.columnemaiUL = New Global.System.Data.DataColumn("emaiUL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemaiUL)
            Me.columnboll = New Global.System.Data.DataColumn("boll", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnboll)
            Me.columns40 = New Global.System.Data.DataColumn("s40", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns40)
            Me.columns48 = New Global.System.Data.DataColumn("s48", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns48)
            Me.columns49 = New Global.System.Data.DataColumn("s49", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns49)
            Me.columns50 = New Global.System.Data.DataColumn("s50", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns50)
            Me.columnVadf = New Global.System.Data.DataColumn("Vadf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVadf)
            Me.columnCods = New Global.System.Data.DataColumn("Cods", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCods)
            Me.columnChac = New Global.System.Data.DataColumn("Chac", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChac)
            Me.columnChpe = New Global.System.Data.DataColumn("Chpe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChpe)
            Me.columns58 = New Global.System.Data.DataColumn("s58", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns58)
            Me.columns59 = New Global.System.Data.DataColumn("s59", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns59)
            Me.columns60 = New Global.System.Data.DataColumn("s60", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns60)
            Me.columns61 = New Global.System.Data.DataColumn("s61", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns61)
            Me.columns62 = New Global.System.Data.DataColumn("s62", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns62)
            Me.columns63 = New Global.System.Data.DataColumn("s63", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns63)
            Me.columns64 = New Global.System.Data.DataColumn("s64", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns64)
            Me.columns65 = New Global.System.Data.DataColumn("s65", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns65)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodErogante, Me.columnCodice}, true))
            Me.columnCodErogante.AllowDBNull = false
            Me.columnCodice.AllowDBNull = false
            Me.columnRags.MaxLength = 50
            Me.columnIndi.MaxLength = 40
            Me.columnCoap.MaxLength = 5
            Me.columnComu.MaxLength = 40
            Me.columnProv.MaxLength = 2
            Me.columnMain.MaxLength = 13
            Me.columnSein.MaxLength = 30
            Me.columnTiat.MaxLength = 50
            Me.columnCsap.MaxLength = 4
            Me.columnFila.MaxLength = 17
            Me.columnCois.MaxLength = 10
            Me.columnCsc1.MaxLength = 5
            Me.columnCoau.MaxLength = 16
            Me.columnCCin.MaxLength = 4
            Me.columnSias.MaxLength = 1
            Me.columnMail.MaxLength = 15
            Me.columnVota.MaxLength = 4
            Me.columnGein.MaxLength = 1
            Me.columnMaen.MaxLength = 15
            Me.columnCaim.MaxLength = 3
            Me.columnCsen.MaxLength = 5
            Me.columnInpd.MaxLength = 10
            Me.columnCofr.MaxLength = 16
            Me.columnCclr.MaxLength = 2
            Me.columnColr.MaxLength = 30
            Me.columnNolr.MaxLength = 30
            Me.columnSelr.MaxLength = 1
            Me.columnDnlr.MaxLength = 10
            Me.columnCnlr.MaxLength = 40
            Me.columnPnlr.MaxLength = 2
            Me.columnInlr.MaxLength = 40
            Me.columnCrlr.MaxLength = 40
            Me.columnCplr.MaxLength = 5
            Me.columnPrlr.MaxLength = 2
            Me.columnTelr.MaxLength = 20
            Me.columnIndiUL.MaxLength = 40
            Me.columnCoapUL.MaxLength = 5
            Me.columnComuUL.MaxLength = 40
            Me.columnProvUL.MaxLength = 2
            Me.columnCComUL.MaxLength = 4
            Me.columnnTelUL.MaxLength = 20
            Me.columnnFaxUL.MaxLength = 20
            Me.columnemaiUL.MaxLength = 35
            Me.columnboll.MaxLength = 255
            Me.columns40.MaxLength = 50
            Me.columns48.MaxLength = 50
            Me.columns49.MaxLength = 50
            Me.columns50.MaxLength = 50
            Me.columnVadf.MaxLength = 10
            Me.columnCods.MaxLength = 10
            Me.columnChac.MaxLength = 5
            Me.columnChpe.MaxLength = 255
            Me.columns58.MaxLength = 50
            Me.columns59.MaxLength = 50
            Me.columns60.MaxLength = 50
            Me.columns61.MaxLength = 50
            Me.columns62.MaxLength = 50
            Me.columns63.MaxLength = 50
            Me.columns64.MaxLength = 50
            Me.columns65.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewZ_TabFilialiRow() As Z_TabFilialiRow
            Return CType(Me.NewRow,Z_TabFilialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_TabFilialiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_TabFilialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Z_TabFilialiRowChangedEvent) Is Nothing) Then
                RaiseEvent Z_TabFilialiRowChanged(Me, New Z_TabFilialiRowChangeEvent(CType(e.Row,Z_TabFilialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Z_TabFilialiRowChangingEvent) Is Nothing) Then
                RaiseEvent Z_TabFilialiRowChanging(Me, New Z_TabFilialiRowChangeEvent(CType(e.Row,Z_TabFilialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Z_TabFilialiRowDeletedEvent) Is Nothing) Then
                RaiseEvent Z_TabFilialiRowDeleted(Me, New Z_TabFilialiRowChangeEvent(CType(e.Row,Z_TabFilialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Z_TabFilialiRowDeletingEvent) Is Nothing) Then
                RaiseEvent Z_TabFilialiRowDeleting(Me, New Z_TabFilialiRowChangeEvent(CType(e.Row,Z_TabFilialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveZ_TabFilialiRow(ByVal row As Z_TabFilialiRow)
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
            attribute2.FixedValue = "Z_TabFilialiDataTable"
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
    Partial Public Class Z_TabMansioniDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_TabMansioniRow)
        
        Private columnCodErogante As Global.System.Data.DataColumn
        
        Private columnIDMans As Global.System.Data.DataColumn
        
        Private columnDeMa As Global.System.Data.DataColumn
        
        Private columnCodEnpals As Global.System.Data.DataColumn
        
        Private columnLivello As Global.System.Data.DataColumn
        
        Private columnMinimo As Global.System.Data.DataColumn
        
        Private columnCodCont As Global.System.Data.DataColumn
        
        Private columnDescENPALS As Global.System.Data.DataColumn
        
        Private columnCategoria As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Z_TabMansioni"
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
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDMansColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDMans
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DeMaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeMa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodEnpalsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEnpals
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LivelloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLivello
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MinimoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinimo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodContColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCont
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescENPALSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescENPALS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CategoriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategoria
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Z_TabMansioniRow
            Get
                Return CType(Me.Rows(index),Z_TabMansioniRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_TabMansioniRowChanging As Z_TabMansioniRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_TabMansioniRowChanged As Z_TabMansioniRowChangeEventHandler
        
    End Class
    
End Class
