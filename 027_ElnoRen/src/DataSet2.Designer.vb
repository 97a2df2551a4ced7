Option Strict Off
Option Explicit On


'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet2"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Private tableY_ChiamateServer As Y_ChiamateServerDataTable
    
    Private tableY_Monitor As Y_MonitorDataTable
    
    Private tableStati As StatiDataTable
    
    Private tableD_Archiviazione As D_ArchiviazioneDataTable
    
    Private tableD_ArchiviazioneP As D_ArchiviazionePDataTable
    
    Private tableZ_AnaDP As Z_AnaDPDataTable
    
    Private tableG_AnaErog As G_AnaErogDataTable
    
    Private tableZ_CampiPerSchemi As Z_CampiPerSchemiDataTable
    
    Private tableG_AnaErogDocumenti As G_AnaErogDocumentiDataTable
    
    Private tableT_TipiDocumento As T_TipiDocumentoDataTable
    
    Private tableZ_TabCentriCosto As Z_TabCentriCostoDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            If (Not (ds.Tables("Y_ChiamateServer")) Is Nothing) Then
                MyBase.Tables.Add(New Y_ChiamateServerDataTable(ds.Tables("Y_ChiamateServer")))
            End If
            If (Not (ds.Tables("Y_Monitor")) Is Nothing) Then
                MyBase.Tables.Add(New Y_MonitorDataTable(ds.Tables("Y_Monitor")))
            End If
            If (Not (ds.Tables("Stati")) Is Nothing) Then
                MyBase.Tables.Add(New StatiDataTable(ds.Tables("Stati")))
            End If
            If (Not (ds.Tables("D_Archiviazione")) Is Nothing) Then
                MyBase.Tables.Add(New D_ArchiviazioneDataTable(ds.Tables("D_Archiviazione")))
            End If
            If (Not (ds.Tables("D_ArchiviazioneP")) Is Nothing) Then
                MyBase.Tables.Add(New D_ArchiviazionePDataTable(ds.Tables("D_ArchiviazioneP")))
            End If
            If (Not (ds.Tables("Z_AnaDP")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AnaDPDataTable(ds.Tables("Z_AnaDP")))
            End If
            If (Not (ds.Tables("G_AnaErog")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogDataTable(ds.Tables("G_AnaErog")))
            End If
            If (Not (ds.Tables("Z_CampiPerSchemi")) Is Nothing) Then
                MyBase.Tables.Add(New Z_CampiPerSchemiDataTable(ds.Tables("Z_CampiPerSchemi")))
            End If
            If (Not (ds.Tables("G_AnaErogDocumenti")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogDocumentiDataTable(ds.Tables("G_AnaErogDocumenti")))
            End If
            If (Not (ds.Tables("T_TipiDocumento")) Is Nothing) Then
                MyBase.Tables.Add(New T_TipiDocumentoDataTable(ds.Tables("T_TipiDocumento")))
            End If
            If (Not (ds.Tables("Z_TabCentriCosto")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabCentriCostoDataTable(ds.Tables("Z_TabCentriCosto")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Y_ChiamateServer() As Y_ChiamateServerDataTable
        Get
            Return Me.tableY_ChiamateServer
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Y_Monitor() As Y_MonitorDataTable
        Get
            Return Me.tableY_Monitor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Stati() As StatiDataTable
        Get
            Return Me.tableStati
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property D_Archiviazione() As D_ArchiviazioneDataTable
        Get
            Return Me.tableD_Archiviazione
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property D_ArchiviazioneP() As D_ArchiviazionePDataTable
        Get
            Return Me.tableD_ArchiviazioneP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_AnaDP() As Z_AnaDPDataTable
        Get
            Return Me.tableZ_AnaDP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property G_AnaErog() As G_AnaErogDataTable
        Get
            Return Me.tableG_AnaErog
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_CampiPerSchemi() As Z_CampiPerSchemiDataTable
        Get
            Return Me.tableZ_CampiPerSchemi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property G_AnaErogDocumenti() As G_AnaErogDocumentiDataTable
        Get
            Return Me.tableG_AnaErogDocumenti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T_TipiDocumento() As T_TipiDocumentoDataTable
        Get
            Return Me.tableT_TipiDocumento
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_TabCentriCosto() As Z_TabCentriCostoDataTable
        Get
            Return Me.tableZ_TabCentriCosto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet2 = CType(MyBase.Clone,DataSet2)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Y_ChiamateServer")) Is Nothing) Then
                MyBase.Tables.Add(New Y_ChiamateServerDataTable(ds.Tables("Y_ChiamateServer")))
            End If
            If (Not (ds.Tables("Y_Monitor")) Is Nothing) Then
                MyBase.Tables.Add(New Y_MonitorDataTable(ds.Tables("Y_Monitor")))
            End If
            If (Not (ds.Tables("Stati")) Is Nothing) Then
                MyBase.Tables.Add(New StatiDataTable(ds.Tables("Stati")))
            End If
            If (Not (ds.Tables("D_Archiviazione")) Is Nothing) Then
                MyBase.Tables.Add(New D_ArchiviazioneDataTable(ds.Tables("D_Archiviazione")))
            End If
            If (Not (ds.Tables("D_ArchiviazioneP")) Is Nothing) Then
                MyBase.Tables.Add(New D_ArchiviazionePDataTable(ds.Tables("D_ArchiviazioneP")))
            End If
            If (Not (ds.Tables("Z_AnaDP")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AnaDPDataTable(ds.Tables("Z_AnaDP")))
            End If
            If (Not (ds.Tables("G_AnaErog")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogDataTable(ds.Tables("G_AnaErog")))
            End If
            If (Not (ds.Tables("Z_CampiPerSchemi")) Is Nothing) Then
                MyBase.Tables.Add(New Z_CampiPerSchemiDataTable(ds.Tables("Z_CampiPerSchemi")))
            End If
            If (Not (ds.Tables("G_AnaErogDocumenti")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogDocumentiDataTable(ds.Tables("G_AnaErogDocumenti")))
            End If
            If (Not (ds.Tables("T_TipiDocumento")) Is Nothing) Then
                MyBase.Tables.Add(New T_TipiDocumentoDataTable(ds.Tables("T_TipiDocumento")))
            End If
            If (Not (ds.Tables("Z_TabCentriCosto")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabCentriCostoDataTable(ds.Tables("Z_TabCentriCosto")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableY_ChiamateServer = CType(MyBase.Tables("Y_ChiamateServer"),Y_ChiamateServerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableY_ChiamateServer) Is Nothing) Then
                Me.tableY_ChiamateServer.InitVars
            End If
        End If
        Me.tableY_Monitor = CType(MyBase.Tables("Y_Monitor"),Y_MonitorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableY_Monitor) Is Nothing) Then
                Me.tableY_Monitor.InitVars
            End If
        End If
        Me.tableStati = CType(MyBase.Tables("Stati"),StatiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStati) Is Nothing) Then
                Me.tableStati.InitVars
            End If
        End If
        Me.tableD_Archiviazione = CType(MyBase.Tables("D_Archiviazione"),D_ArchiviazioneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableD_Archiviazione) Is Nothing) Then
                Me.tableD_Archiviazione.InitVars
            End If
        End If
        Me.tableD_ArchiviazioneP = CType(MyBase.Tables("D_ArchiviazioneP"),D_ArchiviazionePDataTable)
        If (initTable = true) Then
            If (Not (Me.tableD_ArchiviazioneP) Is Nothing) Then
                Me.tableD_ArchiviazioneP.InitVars
            End If
        End If
        Me.tableZ_AnaDP = CType(MyBase.Tables("Z_AnaDP"),Z_AnaDPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_AnaDP) Is Nothing) Then
                Me.tableZ_AnaDP.InitVars
            End If
        End If
        Me.tableG_AnaErog = CType(MyBase.Tables("G_AnaErog"),G_AnaErogDataTable)
        If (initTable = true) Then
            If (Not (Me.tableG_AnaErog) Is Nothing) Then
                Me.tableG_AnaErog.InitVars
            End If
        End If
        Me.tableZ_CampiPerSchemi = CType(MyBase.Tables("Z_CampiPerSchemi"),Z_CampiPerSchemiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_CampiPerSchemi) Is Nothing) Then
                Me.tableZ_CampiPerSchemi.InitVars
            End If
        End If
        Me.tableG_AnaErogDocumenti = CType(MyBase.Tables("G_AnaErogDocumenti"),G_AnaErogDocumentiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableG_AnaErogDocumenti) Is Nothing) Then
                Me.tableG_AnaErogDocumenti.InitVars
            End If
        End If
        Me.tableT_TipiDocumento = CType(MyBase.Tables("T_TipiDocumento"),T_TipiDocumentoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableT_TipiDocumento) Is Nothing) Then
                Me.tableT_TipiDocumento.InitVars
            End If
        End If
        Me.tableZ_TabCentriCosto = CType(MyBase.Tables("Z_TabCentriCosto"),Z_TabCentriCostoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_TabCentriCosto) Is Nothing) Then
                Me.tableZ_TabCentriCosto.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet2"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet2.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableY_ChiamateServer = New Y_ChiamateServerDataTable()
        MyBase.Tables.Add(Me.tableY_ChiamateServer)
        Me.tableY_Monitor = New Y_MonitorDataTable()
        MyBase.Tables.Add(Me.tableY_Monitor)
        Me.tableStati = New StatiDataTable()
        MyBase.Tables.Add(Me.tableStati)
        Me.tableD_Archiviazione = New D_ArchiviazioneDataTable()
        MyBase.Tables.Add(Me.tableD_Archiviazione)
        Me.tableD_ArchiviazioneP = New D_ArchiviazionePDataTable()
        MyBase.Tables.Add(Me.tableD_ArchiviazioneP)
        Me.tableZ_AnaDP = New Z_AnaDPDataTable()
        MyBase.Tables.Add(Me.tableZ_AnaDP)
        Me.tableG_AnaErog = New G_AnaErogDataTable()
        MyBase.Tables.Add(Me.tableG_AnaErog)
        Me.tableZ_CampiPerSchemi = New Z_CampiPerSchemiDataTable()
        MyBase.Tables.Add(Me.tableZ_CampiPerSchemi)
        Me.tableG_AnaErogDocumenti = New G_AnaErogDocumentiDataTable()
        MyBase.Tables.Add(Me.tableG_AnaErogDocumenti)
        Me.tableT_TipiDocumento = New T_TipiDocumentoDataTable()
        MyBase.Tables.Add(Me.tableT_TipiDocumento)
        Me.tableZ_TabCentriCosto = New Z_TabCentriCostoDataTable()
        MyBase.Tables.Add(Me.tableZ_TabCentriCosto)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeY_ChiamateServer() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeY_Monitor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeStati() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeD_Archiviazione() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeD_ArchiviazioneP() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeZ_AnaDP() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeG_AnaErog() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeZ_CampiPerSchemi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeG_AnaErogDocumenti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeT_TipiDocumento() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeZ_TabCentriCosto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet2 = New DataSet2()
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Y_ChiamateServerDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCodiceSessione As Global.System.Data.DataColumn
        
        Private columnIDutente As Global.System.Data.DataColumn
        
        Private columnPriorita As Global.System.Data.DataColumn
        
        Private columnElencoErog As Global.System.Data.DataColumn
        
        Private columnElencoPerc As Global.System.Data.DataColumn
        
        Private columnParametri As Global.System.Data.DataColumn
        
        Private columnDataInserimento As Global.System.Data.DataColumn
        
        Private columnStato As Global.System.Data.DataColumn
        
        Private columnDB As Global.System.Data.DataColumn
        
        Private columnAtt As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnDataStato As Global.System.Data.DataColumn
        
        Private columnTStato As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Y_ChiamateServer"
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
        Public ReadOnly Property CodiceSessioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceSessione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDutenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDutente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrioritaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriorita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ElencoErogColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnElencoErog
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ElencoPercColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnElencoPerc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParametriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParametri
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataInserimentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInserimento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AttColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAtt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Y_ChiamateServerRow
            Get
                Return CType(Me.Rows(index),Y_ChiamateServerRow)
            End Get
        End Property
        
        Public Event Y_ChiamateServerRowChanging As Y_ChiamateServerRowChangeEventHandler
        
        Public Event Y_ChiamateServerRowChanged As Y_ChiamateServerRowChangeEventHandler
        
        Public Event Y_ChiamateServerRowDeleting As Y_ChiamateServerRowChangeEventHandler
        
    End Class
    
End Class
