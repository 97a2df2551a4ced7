Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableCantanti As CantantiDataTable
    
    Private tableBrani As BraniDataTable
    
    Private tableLabelCopy As LabelCopyDataTable
    
    Private tableBrani1 As Brani1DataTable
    
    Private tableLabelCopy1 As LabelCopy1DataTable
    
    Private tableCantanti1 As Cantanti1DataTable
    
    Private tableBraniCantanti As BraniCantantiDataTable
    
    Private tableLabelCopyBrani As LabelCopyBraniDataTable
    
    Private tableTipi_Supporto As Tipi_SupportoDataTable
    
    Private tableComuni As ComuniDataTable
    
    Private tableLabelCopyBraniGriglia As LabelCopyBraniGrigliaDataTable
    
    Private tableCantantiGriglia As CantantiGrigliaDataTable
    
    Private tableOutput As OutputDataTable
    
    Private tableStoricoBrani As StoricoBraniDataTable
    
    Private tableVW_RilevamentiAlbum As VW_RilevamentiAlbumDataTable
    
    Private tableVW_log As VW_logDataTable
    
    Private tableVW_log1 As VW_log1DataTable
    
    Private tableVW_log2 As VW_log2DataTable
    
    Private tableVW_log3 As VW_log3DataTable
    
    Private tableE_Eventi As E_EventiDataTable
    
    Private tableEroganti As ErogantiDataTable
    
    Private relationFK_OpereAutori_Opera As Global.System.Data.DataRelation
    
    Private relationLabelCopy1_LabelCopyBrani As Global.System.Data.DataRelation
    
    Private relationBrani1_LabelCopyBrani As Global.System.Data.DataRelation
    
    Private relationCantanti_BraniCantanti As Global.System.Data.DataRelation
    
    Private relationFK_StoricoBrani_Brani As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
            If (Not (ds.Tables("Cantanti")) Is Nothing) Then
                MyBase.Tables.Add(New CantantiDataTable(ds.Tables("Cantanti")))
            End If
            If (Not (ds.Tables("Brani")) Is Nothing) Then
                MyBase.Tables.Add(New BraniDataTable(ds.Tables("Brani")))
            End If
            If (Not (ds.Tables("LabelCopy")) Is Nothing) Then
                MyBase.Tables.Add(New LabelCopyDataTable(ds.Tables("LabelCopy")))
            End If
            If (Not (ds.Tables("Brani1")) Is Nothing) Then
                MyBase.Tables.Add(New Brani1DataTable(ds.Tables("Brani1")))
            End If
            If (Not (ds.Tables("LabelCopy1")) Is Nothing) Then
                MyBase.Tables.Add(New LabelCopy1DataTable(ds.Tables("LabelCopy1")))
            End If
            If (Not (ds.Tables("Cantanti1")) Is Nothing) Then
                MyBase.Tables.Add(New Cantanti1DataTable(ds.Tables("Cantanti1")))
            End If
            If (Not (ds.Tables("BraniCantanti")) Is Nothing) Then
                MyBase.Tables.Add(New BraniCantantiDataTable(ds.Tables("BraniCantanti")))
            End If
            If (Not (ds.Tables("LabelCopyBrani")) Is Nothing) Then
                MyBase.Tables.Add(New LabelCopyBraniDataTable(ds.Tables("LabelCopyBrani")))
            End If
            If (Not (ds.Tables("Tipi_Supporto")) Is Nothing) Then
                MyBase.Tables.Add(New Tipi_SupportoDataTable(ds.Tables("Tipi_Supporto")))
            End If
            If (Not (ds.Tables("Comuni")) Is Nothing) Then
                MyBase.Tables.Add(New ComuniDataTable(ds.Tables("Comuni")))
            End If
            If (Not (ds.Tables("LabelCopyBraniGriglia")) Is Nothing) Then
                MyBase.Tables.Add(New LabelCopyBraniGrigliaDataTable(ds.Tables("LabelCopyBraniGriglia")))
            End If
            If (Not (ds.Tables("CantantiGriglia")) Is Nothing) Then
                MyBase.Tables.Add(New CantantiGrigliaDataTable(ds.Tables("CantantiGriglia")))
            End If
            If (Not (ds.Tables("Output")) Is Nothing) Then
                MyBase.Tables.Add(New OutputDataTable(ds.Tables("Output")))
            End If
            If (Not (ds.Tables("StoricoBrani")) Is Nothing) Then
                MyBase.Tables.Add(New StoricoBraniDataTable(ds.Tables("StoricoBrani")))
            End If
            If (Not (ds.Tables("VW_RilevamentiAlbum")) Is Nothing) Then
                MyBase.Tables.Add(New VW_RilevamentiAlbumDataTable(ds.Tables("VW_RilevamentiAlbum")))
            End If
            If (Not (ds.Tables("VW_log")) Is Nothing) Then
                MyBase.Tables.Add(New VW_logDataTable(ds.Tables("VW_log")))
            End If
            If (Not (ds.Tables("VW_log1")) Is Nothing) Then
                MyBase.Tables.Add(New VW_log1DataTable(ds.Tables("VW_log1")))
            End If
            If (Not (ds.Tables("VW_log2")) Is Nothing) Then
                MyBase.Tables.Add(New VW_log2DataTable(ds.Tables("VW_log2")))
            End If
            If (Not (ds.Tables("VW_log3")) Is Nothing) Then
                MyBase.Tables.Add(New VW_log3DataTable(ds.Tables("VW_log3")))
            End If
            If (Not (ds.Tables("E_Eventi")) Is Nothing) Then
                MyBase.Tables.Add(New E_EventiDataTable(ds.Tables("E_Eventi")))
            End If
            If (Not (ds.Tables("Eroganti")) Is Nothing) Then
                MyBase.Tables.Add(New ErogantiDataTable(ds.Tables("Eroganti")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cantanti() As CantantiDataTable
        Get
            Return Me.tableCantanti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Brani() As BraniDataTable
        Get
            Return Me.tableBrani
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LabelCopy() As LabelCopyDataTable
        Get
            Return Me.tableLabelCopy
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Brani1() As Brani1DataTable
        Get
            Return Me.tableBrani1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LabelCopy1() As LabelCopy1DataTable
        Get
            Return Me.tableLabelCopy1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cantanti1() As Cantanti1DataTable
        Get
            Return Me.tableCantanti1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BraniCantanti() As BraniCantantiDataTable
        Get
            Return Me.tableBraniCantanti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LabelCopyBrani() As LabelCopyBraniDataTable
        Get
            Return Me.tableLabelCopyBrani
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tipi_Supporto() As Tipi_SupportoDataTable
        Get
            Return Me.tableTipi_Supporto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Comuni() As ComuniDataTable
        Get
            Return Me.tableComuni
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LabelCopyBraniGriglia() As LabelCopyBraniGrigliaDataTable
        Get
            Return Me.tableLabelCopyBraniGriglia
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CantantiGriglia() As CantantiGrigliaDataTable
        Get
            Return Me.tableCantantiGriglia
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Output() As OutputDataTable
        Get
            Return Me.tableOutput
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property StoricoBrani() As StoricoBraniDataTable
        Get
            Return Me.tableStoricoBrani
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VW_RilevamentiAlbum() As VW_RilevamentiAlbumDataTable
        Get
            Return Me.tableVW_RilevamentiAlbum
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VW_log() As VW_logDataTable
        Get
            Return Me.tableVW_log
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VW_log1() As VW_log1DataTable
        Get
            Return Me.tableVW_log1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VW_log2() As VW_log2DataTable
        Get
            Return Me.tableVW_log2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VW_log3() As VW_log3DataTable
        Get
            Return Me.tableVW_log3
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property E_Eventi() As E_EventiDataTable
        Get
            Return Me.tableE_Eventi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Eroganti() As ErogantiDataTable
        Get
            Return Me.tableEroganti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Cantanti")) Is Nothing) Then
                MyBase.Tables.Add(New CantantiDataTable(ds.Tables("Cantanti")))
            End If
            If (Not (ds.Tables("Brani")) Is Nothing) Then
                MyBase.Tables.Add(New BraniDataTable(ds.Tables("Brani")))
            End If
            If (Not (ds.Tables("LabelCopy")) Is Nothing) Then
                MyBase.Tables.Add(New LabelCopyDataTable(ds.Tables("LabelCopy")))
            End If
            If (Not (ds.Tables("Brani1")) Is Nothing) Then
                MyBase.Tables.Add(New Brani1DataTable(ds.Tables("Brani1")))
            End If
            If (Not (ds.Tables("LabelCopy1")) Is Nothing) Then
                MyBase.Tables.Add(New LabelCopy1DataTable(ds.Tables("LabelCopy1")))
            End If
            If (Not (ds.Tables("Cantanti1")) Is Nothing) Then
                MyBase.Tables.Add(New Cantanti1DataTable(ds.Tables("Cantanti1")))
            End If
            If (Not (ds.Tables("BraniCantanti")) Is Nothing) Then
                MyBase.Tables.Add(New BraniCantantiDataTable(ds.Tables("BraniCantanti")))
            End If
            If (Not (ds.Tables("LabelCopyBrani")) Is Nothing) Then
                MyBase.Tables.Add(New LabelCopyBraniDataTable(ds.Tables("LabelCopyBrani")))
            End If
            If (Not (ds.Tables("Tipi_Supporto")) Is Nothing) Then
                MyBase.Tables.Add(New Tipi_SupportoDataTable(ds.Tables("Tipi_Supporto")))
            End If
            If (Not (ds.Tables("Comuni")) Is Nothing) Then
                MyBase.Tables.Add(New ComuniDataTable(ds.Tables("Comuni")))
            End If
            If (Not (ds.Tables("LabelCopyBraniGriglia")) Is Nothing) Then
                MyBase.Tables.Add(New LabelCopyBraniGrigliaDataTable(ds.Tables("LabelCopyBraniGriglia")))
            End If
            If (Not (ds.Tables("CantantiGriglia")) Is Nothing) Then
                MyBase.Tables.Add(New CantantiGrigliaDataTable(ds.Tables("CantantiGriglia")))
            End If
            If (Not (ds.Tables("Output")) Is Nothing) Then
                MyBase.Tables.Add(New OutputDataTable(ds.Tables("Output")))
            End If
            If (Not (ds.Tables("StoricoBrani")) Is Nothing) Then
                MyBase.Tables.Add(New StoricoBraniDataTable(ds.Tables("StoricoBrani")))
            End If
            If (Not (ds.Tables("VW_RilevamentiAlbum")) Is Nothing) Then
                MyBase.Tables.Add(New VW_RilevamentiAlbumDataTable(ds.Tables("VW_RilevamentiAlbum")))
            End If
            If (Not (ds.Tables("VW_log")) Is Nothing) Then
                MyBase.Tables.Add(New VW_logDataTable(ds.Tables("VW_log")))
            End If
            If (Not (ds.Tables("VW_log1")) Is Nothing) Then
                MyBase.Tables.Add(New VW_log1DataTable(ds.Tables("VW_log1")))
            End If
            If (Not (ds.Tables("VW_log2")) Is Nothing) Then
                MyBase.Tables.Add(New VW_log2DataTable(ds.Tables("VW_log2")))
            End If
            If (Not (ds.Tables("VW_log3")) Is Nothing) Then
                MyBase.Tables.Add(New VW_log3DataTable(ds.Tables("VW_log3")))
            End If
            If (Not (ds.Tables("E_Eventi")) Is Nothing) Then
                MyBase.Tables.Add(New E_EventiDataTable(ds.Tables("E_Eventi")))
            End If
            If (Not (ds.Tables("Eroganti")) Is Nothing) Then
                MyBase.Tables.Add(New ErogantiDataTable(ds.Tables("Eroganti")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
