Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ErogantiDataTable
        Inherits Global.System.Data.TypedTableBase(Of ErogantiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so the standard RowDeleting event fires before the typed
            ' one.
            MyBase.OnRowDeleting(e)
            ' ErogantiRowDeletingEvent is the event's hidden backing field. Testing it for Nothing
            ' skips building the typed event args when no handler is attached.
            If (Not (Me.ErogantiRowDeletingEvent) Is Nothing) Then
                ' The cast holds because this table is typed on ErogantiRow, so every row it
                ' raises events for is one.
                RaiseEvent ErogantiRowDeleting(Me, New ErogantiRowChangeEvent(CType(e.Row,ErogantiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveErogantiRow(ByVal row As ErogantiRow)
            ' Rows.Remove takes the row out of the collection instead of marking it Deleted. The
            ' removal is therefore not kept as a pending change, unlike calling Delete on the row.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' This builds the XML schema type for this table: any XSD content, then exactly one
            ' diffgram element, plus two fixed attributes naming the DataSet namespace and this
            ' table type. The DataSet schema is added to xs as a side effect.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A new DataSet1 is created only to read its namespace and its serializable schema. It
            ' never receives rows.
            Dim ds As DataSet1 = New DataSet1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue lets the XSD block appear any number of
            ' times, including none. Decimal.MaxValue is how the schema object model expresses
            ' unbounded.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax means wildcard content is validated where a schema for it is known and accepted
            ' otherwise.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one diffgram element.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' A fixed value means the attribute, when present in an instance, must equal this
            ' DataSet's namespace.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' This is fixed to the class name, so it must change if the table class is renamed.
            attribute2.FixedValue = "ErogantiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' There is something to compare only when the set already holds schemas for this
            ' target namespace. Otherwise the DataSet schema is added directly below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is written once into s1 and compared against each
                    ' candidate in the set. The test is on written XML bytes, not on object
                    ' identity, so two separately built but equal schemas count as the same.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is truncated before each candidate is written. Without this, a
                        ' shorter schema would keep the tail bytes of a longer one written on an
                        ' earlier pass and could never match.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different length cannot match byte for byte, so the byte loop
                        ' runs only when the lengths are equal.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Bytes are read from both streams in step, and the loop stops at the
                            ' first pair that differs or when s1 runs out. Both streams were
                            ' rewound just above, so the comparison starts at byte 0 of each
                            ' serialized schema.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match. The schema already in the
                            ' set is then reused, and no second copy is added for the same target
                            ' namespace.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block also runs on the early Return inside the loop, so both
                    ' streams are closed on every path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This is reached when the namespace was absent or no stored schema matched. Adding
            ' only at this point keeps the set from collecting duplicate copies of the DataSet
            ' schema across calls.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class CantantiRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' This is set once in the constructor, so each property reaches its column object without
        ''' recasting Me.Table.
        ''' </summary>
        Private tableCantanti As CantantiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast fails unless the row's table is a CantantiDataTable, so this row class
            ' belongs to that table only.
            Me.tableCantanti = CType(Me.Table,CantantiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CoFi() As String
            Get
                ' CoFi has no DBNull guard and is read as a required value. A DBNull here surfaces
                ' as a plain InvalidCastException, not as StrongTypingException.
                Return CType(Me(Me.tableCantanti.CoFiColumn),String)
            End Get
            Set
                Me(Me.tableCantanti.CoFiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pseudonimo() As String
            Get
                Try 
                    ' DBNull cannot be cast to String. The catch turns that into
                    ' StrongTypingException, so call IsPseudonimoNull before reading.
                    Return CType(Me(Me.tableCantanti.PseudonimoColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' Every InvalidCastException from this read is reported with this DBNull
                    ' message.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pseudonimo' nella tabella 'Cantanti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCantanti.PseudonimoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C() As String
            Get
                Try 
                    ' The same DBNull rule applies: test IsCNull before reading C.
                    Return CType(Me(Me.tableCantanti.CColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'C' nella tabella 'Cantanti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCantanti.CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPseudonimoNull() As Boolean
            Return Me.IsNull(Me.tableCantanti.PseudonimoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPseudonimoNull()
            ' Convert.DBNull is DBNull.Value. After this, IsPseudonimoNull returns True and the
            ' Pseudonimo getter throws.
            Me(Me.tableCantanti.PseudonimoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCNull() As Boolean
            Return Me.IsNull(Me.tableCantanti.CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCNull()
            Me(Me.tableCantanti.CColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class BraniRow
        Inherits Global.System.Data.DataRow
        
        Private tableBrani As BraniDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast ties this row class to BraniDataTable. A row of any other table makes the
            ' constructor throw.
            Me.tableBrani = CType(Me.Table,BraniDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ISRC() As String
            Get
                ' Like CoFi, ISRC is read without a DBNull guard and is treated as always set.
                Return CType(Me(Me.tableBrani.ISRCColumn),String)
            End Get
            Set
                Me(Me.tableBrani.ISRCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Titolo() As String
            Get
                Try 
                    ' Call IsTitoloNull first. A DBNull title makes this getter throw instead of
                    ' returning Nothing or an empty string.
                    Return CType(Me(Me.tableBrani.TitoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Titolo' nella tabella 'Brani' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrani.TitoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C() As String
            Get
                Try 
                    Return CType(Me(Me.tableBrani.CColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'C' nella tabella 'Brani' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrani.CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTitoloNull() As Boolean
            Return Me.IsNull(Me.tableBrani.TitoloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTitoloNull()
            Me(Me.tableBrani.TitoloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCNull() As Boolean
            Return Me.IsNull(Me.tableBrani.CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCNull()
            Me(Me.tableBrani.CColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class LabelCopyRow
        Inherits Global.System.Data.DataRow
        
        Private tableLabelCopy As LabelCopyDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast ties this row class to LabelCopyDataTable.
            Me.tableLabelCopy = CType(Me.Table,LabelCopyDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodLabelCopy() As String
            Get
                ' CodLabelCopy is read without a DBNull guard, like the other unguarded columns.
                Return CType(Me(Me.tableLabelCopy.CodLabelCopyColumn),String)
            End Get
            Set
                Me(Me.tableLabelCopy.CodLabelCopyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Titolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelCopy.TitoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Titolo' nella tabella 'LabelCopy' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelCopy.TitoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelCopy.CColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'C' nella tabella 'LabelCopy' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelCopy.CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTitoloNull() As Boolean
            Return Me.IsNull(Me.tableLabelCopy.TitoloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTitoloNull()
            Me(Me.tableLabelCopy.TitoloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCNull() As Boolean
            Return Me.IsNull(Me.tableLabelCopy.CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCNull()
            Me(Me.tableLabelCopy.CColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class Brani1Row
        Inherits Global.System.Data.DataRow
        
        Private tableBrani1 As Brani1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast ties this row class to Brani1DataTable.
            Me.tableBrani1 = CType(Me.Table,Brani1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ISRC() As String
            Get
                Return CType(Me(Me.tableBrani1.ISRCColumn),String)
            End Get
            Set
                Me(Me.tableBrani1.ISRCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Titolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableBrani1.TitoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Titolo' nella tabella 'Brani1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrani1.TitoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IgnoraElaborazione() As Boolean
            Get
                Try 
                    ' For a Boolean column a DBNull is never read as False. An unset flag makes
                    ' this getter throw, so test IsIgnoraElaborazioneNull first.
                    Return CType(Me(Me.tableBrani1.IgnoraElaborazioneColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IgnoraElaborazione' nella tabella 'Brani1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrani1.IgnoraElaborazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data() As Date
            Get
                Try 
                    ' The same applies to Date. No default such as Date.MinValue is returned for
                    ' DBNull; check IsDataNull first.
                    Return CType(Me(Me.tableBrani1.DataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Data' nella tabella 'Brani1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrani1.DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Esecutore() As String
            Get
                Try 
                    ' Test IsEsecutoreNull first, because a DBNull value throws here.
                    Return CType(Me(Me.tableBrani1.EsecutoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Esecutore' nella tabella 'Brani1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrani1.EsecutoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Modifica() As Date
            Get
                Try 
                    ' Data_Modifica follows the same rule. Test IsData_ModificaNull before
                    ' reading.
                    Return CType(Me(Me.tableBrani1.Data_ModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Data_Modifica' nella tabella 'Brani1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrani1.Data_ModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo_Acquisizione() As String
            Get
                Try 
                    ' Test IsTipo_AcquisizioneNull first, because a DBNull value throws here.
                    Return CType(Me(Me.tableBrani1.Tipo_AcquisizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Tipo_Acquisizione' nella tabella 'Brani1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrani1.Tipo_AcquisizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDUtente() As Integer
            Get
                Try 
                    ' A missing IDUtente is never reported as 0. The getter throws, so check
                    ' IsIDUtenteNull first.
                    Return CType(Me(Me.tableBrani1.IDUtenteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDUtente' nella tabella 'Brani1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBrani1.IDUtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTitoloNull() As Boolean
            Return Me.IsNull(Me.tableBrani1.TitoloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTitoloNull()
            Me(Me.tableBrani1.TitoloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIgnoraElaborazioneNull() As Boolean
            Return Me.IsNull(Me.tableBrani1.IgnoraElaborazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIgnoraElaborazioneNull()
            Me(Me.tableBrani1.IgnoraElaborazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDataNull() As Boolean
            Return Me.IsNull(Me.tableBrani1.DataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDataNull()
            Me(Me.tableBrani1.DataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEsecutoreNull() As Boolean
            Return Me.IsNull(Me.tableBrani1.EsecutoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEsecutoreNull()
            Me(Me.tableBrani1.EsecutoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_ModificaNull() As Boolean
            Return Me.IsNull(Me.tableBrani1.Data_ModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_ModificaNull()
            Me(Me.tableBrani1.Data_ModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTipo_AcquisizioneNull() As Boolean
            Return Me.IsNull(Me.tableBrani1.Tipo_AcquisizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTipo_AcquisizioneNull()
            Me(Me.tableBrani1.Tipo_AcquisizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDUtenteNull() As Boolean
            Return Me.IsNull(Me.tableBrani1.IDUtenteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDUtenteNull()
            Me(Me.tableBrani1.IDUtenteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetBraniCantantiRows() As BraniCantantiRow()
            ' If no relation has this name, an empty array is returned instead of an exception, so
            ' callers can loop over the result without a Nothing check. The name must match the
            ' relation exactly as it is declared on the DataSet.
            If (Me.Table.ChildRelations("FK_OpereAutori_Opera") Is Nothing) Then
                ' An upper bound of -1 gives a zero-length array.
                Return New BraniCantantiRow(-1) {}
            Else
                ' The cast to BraniCantantiRow() succeeds only when the relation's child table is
                ' the typed BraniCantanti table.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_OpereAutori_Opera")),BraniCantantiRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetLabelCopyBraniRows() As LabelCopyBraniRow()
            ' This follows the same rule: a missing relation gives an empty array, and the name
            ' must match the declared relation.
            If (Me.Table.ChildRelations("Brani1_LabelCopyBrani") Is Nothing) Then
                Return New LabelCopyBraniRow(-1) {}
            Else
                ' The cast requires the child table of Brani1_LabelCopyBrani to be the typed
                ' LabelCopyBrani table.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Brani1_LabelCopyBrani")),LabelCopyBraniRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetStoricoBraniRows() As StoricoBraniRow()
            ' A missing FK_StoricoBrani_Brani relation gives an empty array, not an exception.
            If (Me.Table.ChildRelations("FK_StoricoBrani_Brani") Is Nothing) Then
                Return New StoricoBraniRow(-1) {}
            Else
                ' The cast requires the relation's child table to be the typed StoricoBrani table.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_StoricoBrani_Brani")),StoricoBraniRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class LabelCopy1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast ties this row class to LabelCopy1DataTable.
            Me.tableLabelCopy1 = CType(Me.Table,LabelCopy1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodLabelCopy() As String
            Get
                ' CodLabelCopy is read without a DBNull guard. A DBNull raises
                ' InvalidCastException, not StrongTypingException.
                Return CType(Me(Me.tableLabelCopy1.CodLabelCopyColumn),String)
            End Get
            Set
                Me(Me.tableLabelCopy1.CodLabelCopyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Titolo() As String
            Get
                Try 
                    ' Test for DBNull before reading Titolo, because this getter throws on a null
                    ' value.
                    Return CType(Me(Me.tableLabelCopy1.TitoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Titolo' nella tabella 'LabelCopy1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelCopy1.TitoloColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
