Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Y_ChiamateServerDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event Y_ChiamateServerRowDeleted As Y_ChiamateServerRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddY_ChiamateServerRow(ByVal row As Y_ChiamateServerRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddY_ChiamateServerRow( _
                    ByVal CodiceSessione As System.Guid,  _
                    ByVal IDutente As Integer,  _
                    ByVal Priorita As Integer,  _
                    ByVal ElencoErog As String,  _
                    ByVal ElencoPerc As String,  _
                    ByVal Parametri As String,  _
                    ByVal DataInserimento As Date,  _
                    ByVal Stato As Integer,  _
                    ByVal DB As String,  _
                    ByVal Att As String,  _
                    ByVal UserName As String,  _
                    ByVal DataStato As Date,  _
                    ByVal TStato As String) As Y_ChiamateServerRow
            Dim rowY_ChiamateServerRow As Y_ChiamateServerRow = CType(Me.NewRow,Y_ChiamateServerRow)
            Dim columnValuesArray() As Object = New Object() {CodiceSessione, IDutente, Priorita, ElencoErog, ElencoPerc, Parametri, DataInserimento, Stato, DB, Att, UserName, DataStato, TStato}
            rowY_ChiamateServerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowY_ChiamateServerRow)
            Return rowY_ChiamateServerRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCodiceSessione(ByVal CodiceSessione As System.Guid) As Y_ChiamateServerRow
            Return CType(Me.Rows.Find(New Object() {CodiceSessione}),Y_ChiamateServerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Y_ChiamateServerDataTable = CType(MyBase.Clone,Y_ChiamateServerDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Y_ChiamateServerDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCodiceSessione = MyBase.Columns("CodiceSessione")
            Me.columnIDutente = MyBase.Columns("IDutente")
            Me.columnPriorita = MyBase.Columns("Priorita")
            Me.columnElencoErog = MyBase.Columns("ElencoErog")
            Me.columnElencoPerc = MyBase.Columns("ElencoPerc")
            Me.columnParametri = MyBase.Columns("Parametri")
            Me.columnDataInserimento = MyBase.Columns("DataInserimento")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnDB = MyBase.Columns("DB")
            Me.columnAtt = MyBase.Columns("Att")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnDataStato = MyBase.Columns("DataStato")
            Me.columnTStato = MyBase.Columns("TStato")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCodiceSessione = New Global.System.Data.DataColumn("CodiceSessione", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceSessione)
            Me.columnIDutente = New Global.System.Data.DataColumn("IDutente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDutente)
            Me.columnPriorita = New Global.System.Data.DataColumn("Priorita", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriorita)
            Me.columnElencoErog = New Global.System.Data.DataColumn("ElencoErog", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnElencoErog)
            Me.columnElencoPerc = New Global.System.Data.DataColumn("ElencoPerc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnElencoPerc)
            Me.columnParametri = New Global.System.Data.DataColumn("Parametri", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParametri)
            Me.columnDataInserimento = New Global.System.Data.DataColumn("DataInserimento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInserimento)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnDB = New Global.System.Data.DataColumn("DB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDB)
            Me.columnAtt = New Global.System.Data.DataColumn("Att", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAtt)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnDataStato = New Global.System.Data.DataColumn("DataStato", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataStato)
            Me.columnTStato = New Global.System.Data.DataColumn("TStato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTStato)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodiceSessione}, true))
            Me.columnCodiceSessione.AllowDBNull = false
            Me.columnCodiceSessione.Unique = true
            Me.columnIDutente.AllowDBNull = false
            Me.columnPriorita.AllowDBNull = false
            Me.columnElencoErog.MaxLength = 1073741823
            Me.columnElencoPerc.MaxLength = 1073741823
            Me.columnParametri.MaxLength = 1073741823
            Me.columnDataInserimento.AllowDBNull = false
            Me.columnStato.AllowDBNull = false
            Me.columnDB.ReadOnly = true
            Me.columnDB.MaxLength = 10
            Me.columnAtt.ReadOnly = true
            Me.columnAtt.MaxLength = 16
            Me.columnUserName.MaxLength = 30
            Me.columnTStato.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewY_ChiamateServerRow() As Y_ChiamateServerRow
            Return CType(Me.NewRow,Y_ChiamateServerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Y_ChiamateServerRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Y_ChiamateServerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Y_ChiamateServerRowChangedEvent) Is Nothing) Then
                RaiseEvent Y_ChiamateServerRowChanged(Me, New Y_ChiamateServerRowChangeEvent(CType(e.Row,Y_ChiamateServerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Y_ChiamateServerRowChangingEvent) Is Nothing) Then
                RaiseEvent Y_ChiamateServerRowChanging(Me, New Y_ChiamateServerRowChangeEvent(CType(e.Row,Y_ChiamateServerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Y_ChiamateServerRowDeletedEvent) Is Nothing) Then
                RaiseEvent Y_ChiamateServerRowDeleted(Me, New Y_ChiamateServerRowChangeEvent(CType(e.Row,Y_ChiamateServerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Y_ChiamateServerRowDeletingEvent) Is Nothing) Then
                RaiseEvent Y_ChiamateServerRowDeleting(Me, New Y_ChiamateServerRowChangeEvent(CType(e.Row,Y_ChiamateServerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveY_ChiamateServerRow(ByVal row As Y_ChiamateServerRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet2 = New DataSet2
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Y_ChiamateServerDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Y_MonitorDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnStato As Global.System.Data.DataColumn
        
        Private columnCodErogante As Global.System.Data.DataColumn
        
        Private columnCodDipendente As Global.System.Data.DataColumn
        
        Private columnDescrizioneStato As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnDebr As Global.System.Data.DataColumn
        
        Private columnCoNo As Global.System.Data.DataColumn
        
        Private columnDataStato As Global.System.Data.DataColumn
        
        Private columnTStato As Global.System.Data.DataColumn
        
        Private columnDB As Global.System.Data.DataColumn
        
        Private columnCodiceSessione As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Y_Monitor"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDipendente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescrizioneStatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizioneStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DebrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CoNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataStatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TStatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodiceSessioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceSessione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Y_MonitorRow
            Get
                Return CType(Me.Rows(index),Y_MonitorRow)
            End Get
        End Property
        
        Public Event Y_MonitorRowChanging As Y_MonitorRowChangeEventHandler
        
        Public Event Y_MonitorRowChanged As Y_MonitorRowChangeEventHandler
        
        Public Event Y_MonitorRowDeleting As Y_MonitorRowChangeEventHandler
        
        Public Event Y_MonitorRowDeleted As Y_MonitorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddY_MonitorRow(ByVal row As Y_MonitorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddY_MonitorRow(ByVal Stato As Integer, ByVal CodErogante As Integer, ByVal CodDipendente As Integer, ByVal DescrizioneStato As String, ByVal Debr As String, ByVal CoNo As String, ByVal DataStato As Date, ByVal TStato As String, ByVal DB As String, ByVal CodiceSessione As System.Guid) As Y_MonitorRow
            Dim rowY_MonitorRow As Y_MonitorRow = CType(Me.NewRow,Y_MonitorRow)
            Dim columnValuesArray() As Object = New Object() {Stato, CodErogante, CodDipendente, DescrizioneStato, Nothing, Debr, CoNo, DataStato, TStato, DB, CodiceSessione}
            rowY_MonitorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowY_MonitorRow)
            Return rowY_MonitorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As Y_MonitorRow
            Return CType(Me.Rows.Find(New Object() {ID}),Y_MonitorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Y_MonitorDataTable = CType(MyBase.Clone,Y_MonitorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Y_MonitorDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnCodDipendente = MyBase.Columns("CodDipendente")
            Me.columnDescrizioneStato = MyBase.Columns("DescrizioneStato")
            Me.columnID = MyBase.Columns("ID")
            Me.columnDebr = MyBase.Columns("Debr")
            Me.columnCoNo = MyBase.Columns("CoNo")
            Me.columnDataStato = MyBase.Columns("DataStato")
            Me.columnTStato = MyBase.Columns("TStato")
            Me.columnDB = MyBase.Columns("DB")
            Me.columnCodiceSessione = MyBase.Columns("CodiceSessione")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnCodDipendente = New Global.System.Data.DataColumn("CodDipendente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDipendente)
            Me.columnDescrizioneStato = New Global.System.Data.DataColumn("DescrizioneStato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizioneStato)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDebr = New Global.System.Data.DataColumn("Debr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebr)
            Me.columnCoNo = New Global.System.Data.DataColumn("CoNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoNo)
            Me.columnDataStato = New Global.System.Data.DataColumn("DataStato", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataStato)
            Me.columnTStato = New Global.System.Data.DataColumn("TStato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTStato)
            Me.columnDB = New Global.System.Data.DataColumn("DB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDB)
            Me.columnCodiceSessione = New Global.System.Data.DataColumn("CodiceSessione", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceSessione)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnDescrizioneStato.MaxLength = 255
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnDebr.ReadOnly = true
            Me.columnDebr.MaxLength = 1
            Me.columnCoNo.ReadOnly = true
            Me.columnCoNo.MaxLength = 1
            Me.columnTStato.MaxLength = 255
            Me.columnDB.AllowDBNull = false
            Me.columnDB.MaxLength = 11
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewY_MonitorRow() As Y_MonitorRow
            Return CType(Me.NewRow,Y_MonitorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Y_MonitorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Y_MonitorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Y_MonitorRowChangedEvent) Is Nothing) Then
                RaiseEvent Y_MonitorRowChanged(Me, New Y_MonitorRowChangeEvent(CType(e.Row,Y_MonitorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Y_MonitorRowChangingEvent) Is Nothing) Then
                RaiseEvent Y_MonitorRowChanging(Me, New Y_MonitorRowChangeEvent(CType(e.Row,Y_MonitorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Y_MonitorRowDeletedEvent) Is Nothing) Then
                RaiseEvent Y_MonitorRowDeleted(Me, New Y_MonitorRowChangeEvent(CType(e.Row,Y_MonitorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Y_MonitorRowDeletingEvent) Is Nothing) Then
                RaiseEvent Y_MonitorRowDeleting(Me, New Y_MonitorRowChangeEvent(CType(e.Row,Y_MonitorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveY_MonitorRow(ByVal row As Y_MonitorRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
