'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableZ_AnaDP As Z_AnaDPDataTable
    
    Private tableA_EtichettaCopie As A_EtichettaCopieDataTable
    
    Private tableG_AnaErogAlfa As G_AnaErogAlfaDataTable
    
    Private tableG_AnaErogNum As G_AnaErogNumDataTable
    
    Private tableC_Anagrafica As C_AnagraficaDataTable
    
    Private tableZ_TabDuplicheDett As Z_TabDuplicheDettDataTable
    
    Private tableZ_TabDupliche As Z_TabDuplicheDataTable
    
    Private tableZ_AnaIndirizzi As Z_AnaIndirizziDataTable
    
    Private tableComuni As ComuniDataTable
    
    Private tableMOD_CU As MOD_CUDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Z_AnaDP")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AnaDPDataTable(ds.Tables("Z_AnaDP")))
            End If
            If (Not (ds.Tables("A_EtichettaCopie")) Is Nothing) Then
                MyBase.Tables.Add(New A_EtichettaCopieDataTable(ds.Tables("A_EtichettaCopie")))
            End If
            If (Not (ds.Tables("G_AnaErogAlfa")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogAlfaDataTable(ds.Tables("G_AnaErogAlfa")))
            End If
            If (Not (ds.Tables("G_AnaErogNum")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogNumDataTable(ds.Tables("G_AnaErogNum")))
            End If
            If (Not (ds.Tables("C_Anagrafica")) Is Nothing) Then
                MyBase.Tables.Add(New C_AnagraficaDataTable(ds.Tables("C_Anagrafica")))
            End If
            If (Not (ds.Tables("Z_TabDuplicheDett")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabDuplicheDettDataTable(ds.Tables("Z_TabDuplicheDett")))
            End If
            If (Not (ds.Tables("Z_TabDupliche")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabDuplicheDataTable(ds.Tables("Z_TabDupliche")))
            End If
            If (Not (ds.Tables("Z_AnaIndirizzi")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AnaIndirizziDataTable(ds.Tables("Z_AnaIndirizzi")))
            End If
            If (Not (ds.Tables("Comuni")) Is Nothing) Then
                MyBase.Tables.Add(New ComuniDataTable(ds.Tables("Comuni")))
            End If
            If (Not (ds.Tables("MOD_CU")) Is Nothing) Then
                MyBase.Tables.Add(New MOD_CUDataTable(ds.Tables("MOD_CU")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Z_AnaDP() As Z_AnaDPDataTable
        Get
            Return Me.tableZ_AnaDP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property A_EtichettaCopie() As A_EtichettaCopieDataTable
        Get
            Return Me.tableA_EtichettaCopie
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property G_AnaErogAlfa() As G_AnaErogAlfaDataTable
        Get
            Return Me.tableG_AnaErogAlfa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property G_AnaErogNum() As G_AnaErogNumDataTable
        Get
            Return Me.tableG_AnaErogNum
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property C_Anagrafica() As C_AnagraficaDataTable
        Get
            Return Me.tableC_Anagrafica
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Z_TabDuplicheDett() As Z_TabDuplicheDettDataTable
        Get
            Return Me.tableZ_TabDuplicheDett
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Z_TabDupliche() As Z_TabDuplicheDataTable
        Get
            Return Me.tableZ_TabDupliche
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Z_AnaIndirizzi() As Z_AnaIndirizziDataTable
        Get
            Return Me.tableZ_AnaIndirizzi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Comuni() As ComuniDataTable
        Get
            Return Me.tableComuni
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property MOD_CU() As MOD_CUDataTable
        Get
            Return Me.tableMOD_CU
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(true), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Z_AnaDP")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AnaDPDataTable(ds.Tables("Z_AnaDP")))
            End If
            If (Not (ds.Tables("A_EtichettaCopie")) Is Nothing) Then
                MyBase.Tables.Add(New A_EtichettaCopieDataTable(ds.Tables("A_EtichettaCopie")))
            End If
            If (Not (ds.Tables("G_AnaErogAlfa")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogAlfaDataTable(ds.Tables("G_AnaErogAlfa")))
            End If
            If (Not (ds.Tables("G_AnaErogNum")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogNumDataTable(ds.Tables("G_AnaErogNum")))
            End If
            If (Not (ds.Tables("C_Anagrafica")) Is Nothing) Then
                MyBase.Tables.Add(New C_AnagraficaDataTable(ds.Tables("C_Anagrafica")))
            End If
            If (Not (ds.Tables("Z_TabDuplicheDett")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabDuplicheDettDataTable(ds.Tables("Z_TabDuplicheDett")))
            End If
            If (Not (ds.Tables("Z_TabDupliche")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabDuplicheDataTable(ds.Tables("Z_TabDupliche")))
            End If
            If (Not (ds.Tables("Z_AnaIndirizzi")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AnaIndirizziDataTable(ds.Tables("Z_AnaIndirizzi")))
            End If
            If (Not (ds.Tables("Comuni")) Is Nothing) Then
                MyBase.Tables.Add(New ComuniDataTable(ds.Tables("Comuni")))
            End If
            If (Not (ds.Tables("MOD_CU")) Is Nothing) Then
                MyBase.Tables.Add(New MOD_CUDataTable(ds.Tables("MOD_CU")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableZ_AnaDP = CType(MyBase.Tables("Z_AnaDP"),Z_AnaDPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_AnaDP) Is Nothing) Then
                Me.tableZ_AnaDP.InitVars
            End If
        End If
        Me.tableA_EtichettaCopie = CType(MyBase.Tables("A_EtichettaCopie"),A_EtichettaCopieDataTable)
        If (initTable = true) Then
            If (Not (Me.tableA_EtichettaCopie) Is Nothing) Then
                Me.tableA_EtichettaCopie.InitVars
            End If
        End If
        Me.tableG_AnaErogAlfa = CType(MyBase.Tables("G_AnaErogAlfa"),G_AnaErogAlfaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableG_AnaErogAlfa) Is Nothing) Then
                Me.tableG_AnaErogAlfa.InitVars
            End If
        End If
        Me.tableG_AnaErogNum = CType(MyBase.Tables("G_AnaErogNum"),G_AnaErogNumDataTable)
        If (initTable = true) Then
            If (Not (Me.tableG_AnaErogNum) Is Nothing) Then
                Me.tableG_AnaErogNum.InitVars
            End If
        End If
        Me.tableC_Anagrafica = CType(MyBase.Tables("C_Anagrafica"),C_AnagraficaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableC_Anagrafica) Is Nothing) Then
                Me.tableC_Anagrafica.InitVars
            End If
        End If
        Me.tableZ_TabDuplicheDett = CType(MyBase.Tables("Z_TabDuplicheDett"),Z_TabDuplicheDettDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_TabDuplicheDett) Is Nothing) Then
                Me.tableZ_TabDuplicheDett.InitVars
            End If
        End If
        Me.tableZ_TabDupliche = CType(MyBase.Tables("Z_TabDupliche"),Z_TabDuplicheDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_TabDupliche) Is Nothing) Then
                Me.tableZ_TabDupliche.InitVars
            End If
        End If
        Me.tableZ_AnaIndirizzi = CType(MyBase.Tables("Z_AnaIndirizzi"),Z_AnaIndirizziDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_AnaIndirizzi) Is Nothing) Then
                Me.tableZ_AnaIndirizzi.InitVars
            End If
        End If
        Me.tableComuni = CType(MyBase.Tables("Comuni"),ComuniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComuni) Is Nothing) Then
                Me.tableComuni.InitVars
            End If
        End If
        Me.tableMOD_CU = CType(MyBase.Tables("MOD_CU"),MOD_CUDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMOD_CU) Is Nothing) Then
                Me.tableMOD_CU.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableZ_AnaDP = New Z_AnaDPDataTable()
        MyBase.Tables.Add(Me.tableZ_AnaDP)
        Me.tableA_EtichettaCopie = New A_EtichettaCopieDataTable()
        MyBase.Tables.Add(Me.tableA_EtichettaCopie)
        Me.tableG_AnaErogAlfa = New G_AnaErogAlfaDataTable()
        MyBase.Tables.Add(Me.tableG_AnaErogAlfa)
        Me.tableG_AnaErogNum = New G_AnaErogNumDataTable()
        MyBase.Tables.Add(Me.tableG_AnaErogNum)
        Me.tableC_Anagrafica = New C_AnagraficaDataTable()
        MyBase.Tables.Add(Me.tableC_Anagrafica)
        Me.tableZ_TabDuplicheDett = New Z_TabDuplicheDettDataTable()
        MyBase.Tables.Add(Me.tableZ_TabDuplicheDett)
        Me.tableZ_TabDupliche = New Z_TabDuplicheDataTable()
        MyBase.Tables.Add(Me.tableZ_TabDupliche)
        Me.tableZ_AnaIndirizzi = New Z_AnaIndirizziDataTable()
        MyBase.Tables.Add(Me.tableZ_AnaIndirizzi)
        Me.tableComuni = New ComuniDataTable()
        MyBase.Tables.Add(Me.tableComuni)
        Me.tableMOD_CU = New MOD_CUDataTable()
        MyBase.Tables.Add(Me.tableMOD_CU)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeZ_AnaDP() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeA_EtichettaCopie() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeG_AnaErogAlfa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeG_AnaErogNum() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeC_Anagrafica() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeZ_TabDuplicheDett() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeZ_TabDupliche() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeZ_AnaIndirizzi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeComuni() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeMOD_CU() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet1 = New DataSet1()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class Z_AnaDPDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCodDipendente As Global.System.Data.DataColumn
        
        Private columnCodDip As Global.System.Data.DataColumn
        
        Private columnCono As Global.System.Data.DataColumn
        
        Private columnCofi As Global.System.Data.DataColumn
        
        Private columnCogNom As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "Z_AnaDP"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CodDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDipendente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CodDipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ConoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCono
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CofiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCofi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CogNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCogNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Z_AnaDPRow
            Get
                Return CType(Me.Rows(index),Z_AnaDPRow)
            End Get
        End Property
        
        Public Event Z_AnaDPRowChanging As Z_AnaDPRowChangeEventHandler
        
        Public Event Z_AnaDPRowChanged As Z_AnaDPRowChangeEventHandler
        
        Public Event Z_AnaDPRowDeleting As Z_AnaDPRowChangeEventHandler
        
        Public Event Z_AnaDPRowDeleted As Z_AnaDPRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddZ_AnaDPRow(ByVal row As Z_AnaDPRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddZ_AnaDPRow(ByVal CodDipendente As Integer, ByVal CodDip As String, ByVal Cono As String, ByVal Cofi As String, ByVal CogNom As String) As Z_AnaDPRow
            Dim rowZ_AnaDPRow As Z_AnaDPRow = CType(Me.NewRow,Z_AnaDPRow)
            Dim columnValuesArray() As Object = New Object() {CodDipendente, CodDip, Cono, Cofi, CogNom}
            rowZ_AnaDPRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_AnaDPRow)
            Return rowZ_AnaDPRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_AnaDPDataTable = CType(MyBase.Clone,Z_AnaDPDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_AnaDPDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnCodDipendente = MyBase.Columns("CodDipendente")
            Me.columnCodDip = MyBase.Columns("CodDip")
            Me.columnCono = MyBase.Columns("Cono")
            Me.columnCofi = MyBase.Columns("Cofi")
            Me.columnCogNom = MyBase.Columns("CogNom")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnCodDipendente = New Global.System.Data.DataColumn("CodDipendente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDipendente)
            Me.columnCodDip = New Global.System.Data.DataColumn("CodDip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDip)
            Me.columnCono = New Global.System.Data.DataColumn("Cono", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCono)
            Me.columnCofi = New Global.System.Data.DataColumn("Cofi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCofi)
            Me.columnCogNom = New Global.System.Data.DataColumn("CogNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCogNom)
            Me.columnCodDip.ReadOnly = true
            Me.columnCodDip.MaxLength = 4000
            Me.columnCono.ReadOnly = true
            Me.columnCono.MaxLength = 4000
            Me.columnCofi.ReadOnly = true
            Me.columnCofi.MaxLength = 16
            Me.columnCogNom.ReadOnly = true
            Me.columnCogNom.MaxLength = 81
        End Sub
        
    End Class
    
End Class
