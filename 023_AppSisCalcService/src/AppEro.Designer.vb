'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("AppEro"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Private tablevw_OrdinamentoElaborati As vw_OrdinamentoElaboratiDataTable
    
    Private tableZ_TabFiliali As Z_TabFilialiDataTable
    
    Private tableZ_TabMansioni As Z_TabMansioniDataTable
    
    Private tableZ_CampiDP As Z_CampiDPDataTable
    
    Private tableZ_VarDP As Z_VarDPDataTable
    
    Private tableZ_NumDP_Ela As Z_NumDP_ElaDataTable
    
    Private tableZ_TestiDP_Ela As Z_TestiDP_ElaDataTable
    
    Private tableZ_NumDP_Per As Z_NumDP_PerDataTable
    
    Private tableZ_TestiDP_Per As Z_TestiDP_PerDataTable
    
    Private tableZ_SCaRi As Z_SCaRiDataTable
    
    Private tableZ_SCaTe As Z_SCaTeDataTable
    
    Private tableZ_TabRisultati As Z_TabRisultatiDataTable
    
    Private tableZ_TabCatDes As Z_TabCatDesDataTable
    
    Private tableZ_TabCatDati As Z_TabCatDatiDataTable
    
    Private tableZ_ControlloStato As Z_ControlloStatoDataTable
    
    Private tableZ_AusMeseDes As Z_AusMeseDesDataTable
    
    Private tableZ_AusMeseTab As Z_AusMeseTabDataTable
    
    Private tableG_AnaErog As G_AnaErogDataTable
    
    Private tableZ_AnaDP As Z_AnaDPDataTable
    
    Private tableZ_AnaDP1 As Z_AnaDP1DataTable
    
    Private tableP_GesPresenzeLU As P_GesPresenzeLUDataTable
    
    Private tableP_GesPresenzeLU1 As P_GesPresenzeLU1DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            If (Not (ds.Tables("vw_OrdinamentoElaborati")) Is Nothing) Then
                MyBase.Tables.Add(New vw_OrdinamentoElaboratiDataTable(ds.Tables("vw_OrdinamentoElaborati")))
            End If
            If (Not (ds.Tables("Z_TabFiliali")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabFilialiDataTable(ds.Tables("Z_TabFiliali")))
            End If
            If (Not (ds.Tables("Z_TabMansioni")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabMansioniDataTable(ds.Tables("Z_TabMansioni")))
            End If
            If (Not (ds.Tables("Z_CampiDP")) Is Nothing) Then
                MyBase.Tables.Add(New Z_CampiDPDataTable(ds.Tables("Z_CampiDP")))
            End If
            If (Not (ds.Tables("Z_VarDP")) Is Nothing) Then
                MyBase.Tables.Add(New Z_VarDPDataTable(ds.Tables("Z_VarDP")))
            End If
            If (Not (ds.Tables("Z_NumDP_Ela")) Is Nothing) Then
                MyBase.Tables.Add(New Z_NumDP_ElaDataTable(ds.Tables("Z_NumDP_Ela")))
            End If
            If (Not (ds.Tables("Z_TestiDP_Ela")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TestiDP_ElaDataTable(ds.Tables("Z_TestiDP_Ela")))
            End If
            If (Not (ds.Tables("Z_NumDP_Per")) Is Nothing) Then
                MyBase.Tables.Add(New Z_NumDP_PerDataTable(ds.Tables("Z_NumDP_Per")))
            End If
            If (Not (ds.Tables("Z_TestiDP_Per")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TestiDP_PerDataTable(ds.Tables("Z_TestiDP_Per")))
            End If
            If (Not (ds.Tables("Z_SCaRi")) Is Nothing) Then
                MyBase.Tables.Add(New Z_SCaRiDataTable(ds.Tables("Z_SCaRi")))
            End If
            If (Not (ds.Tables("Z_SCaTe")) Is Nothing) Then
                MyBase.Tables.Add(New Z_SCaTeDataTable(ds.Tables("Z_SCaTe")))
            End If
            If (Not (ds.Tables("Z_TabRisultati")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabRisultatiDataTable(ds.Tables("Z_TabRisultati")))
            End If
            If (Not (ds.Tables("Z_TabCatDes")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabCatDesDataTable(ds.Tables("Z_TabCatDes")))
            End If
            If (Not (ds.Tables("Z_TabCatDati")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabCatDatiDataTable(ds.Tables("Z_TabCatDati")))
            End If
            If (Not (ds.Tables("Z_ControlloStato")) Is Nothing) Then
                MyBase.Tables.Add(New Z_ControlloStatoDataTable(ds.Tables("Z_ControlloStato")))
            End If
            If (Not (ds.Tables("Z_AusMeseDes")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AusMeseDesDataTable(ds.Tables("Z_AusMeseDes")))
            End If
            If (Not (ds.Tables("Z_AusMeseTab")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AusMeseTabDataTable(ds.Tables("Z_AusMeseTab")))
            End If
            If (Not (ds.Tables("G_AnaErog")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogDataTable(ds.Tables("G_AnaErog")))
            End If
            If (Not (ds.Tables("Z_AnaDP")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AnaDPDataTable(ds.Tables("Z_AnaDP")))
            End If
            If (Not (ds.Tables("Z_AnaDP1")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AnaDP1DataTable(ds.Tables("Z_AnaDP1")))
            End If
            If (Not (ds.Tables("P_GesPresenzeLU")) Is Nothing) Then
                MyBase.Tables.Add(New P_GesPresenzeLUDataTable(ds.Tables("P_GesPresenzeLU")))
            End If
            If (Not (ds.Tables("P_GesPresenzeLU1")) Is Nothing) Then
                MyBase.Tables.Add(New P_GesPresenzeLU1DataTable(ds.Tables("P_GesPresenzeLU1")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_OrdinamentoElaborati() As vw_OrdinamentoElaboratiDataTable
        Get
            Return Me.tablevw_OrdinamentoElaborati
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_TabFiliali() As Z_TabFilialiDataTable
        Get
            Return Me.tableZ_TabFiliali
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_TabMansioni() As Z_TabMansioniDataTable
        Get
            Return Me.tableZ_TabMansioni
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_CampiDP() As Z_CampiDPDataTable
        Get
            Return Me.tableZ_CampiDP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_VarDP() As Z_VarDPDataTable
        Get
            Return Me.tableZ_VarDP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_NumDP_Ela() As Z_NumDP_ElaDataTable
        Get
            Return Me.tableZ_NumDP_Ela
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_TestiDP_Ela() As Z_TestiDP_ElaDataTable
        Get
            Return Me.tableZ_TestiDP_Ela
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_NumDP_Per() As Z_NumDP_PerDataTable
        Get
            Return Me.tableZ_NumDP_Per
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_TestiDP_Per() As Z_TestiDP_PerDataTable
        Get
            Return Me.tableZ_TestiDP_Per
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_SCaRi() As Z_SCaRiDataTable
        Get
            Return Me.tableZ_SCaRi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_SCaTe() As Z_SCaTeDataTable
        Get
            Return Me.tableZ_SCaTe
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_TabRisultati() As Z_TabRisultatiDataTable
        Get
            Return Me.tableZ_TabRisultati
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_TabCatDes() As Z_TabCatDesDataTable
        Get
            Return Me.tableZ_TabCatDes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_TabCatDati() As Z_TabCatDatiDataTable
        Get
            Return Me.tableZ_TabCatDati
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_ControlloStato() As Z_ControlloStatoDataTable
        Get
            Return Me.tableZ_ControlloStato
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_AusMeseDes() As Z_AusMeseDesDataTable
        Get
            Return Me.tableZ_AusMeseDes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_AusMeseTab() As Z_AusMeseTabDataTable
        Get
            Return Me.tableZ_AusMeseTab
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property G_AnaErog() As G_AnaErogDataTable
        Get
            Return Me.tableG_AnaErog
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_AnaDP() As Z_AnaDPDataTable
        Get
            Return Me.tableZ_AnaDP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_AnaDP1() As Z_AnaDP1DataTable
        Get
            Return Me.tableZ_AnaDP1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property P_GesPresenzeLU() As P_GesPresenzeLUDataTable
        Get
            Return Me.tableP_GesPresenzeLU
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property P_GesPresenzeLU1() As P_GesPresenzeLU1DataTable
        Get
            Return Me.tableP_GesPresenzeLU1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As AppEro = CType(MyBase.Clone,AppEro)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("vw_OrdinamentoElaborati")) Is Nothing) Then
                MyBase.Tables.Add(New vw_OrdinamentoElaboratiDataTable(ds.Tables("vw_OrdinamentoElaborati")))
            End If
            If (Not (ds.Tables("Z_TabFiliali")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabFilialiDataTable(ds.Tables("Z_TabFiliali")))
            End If
            If (Not (ds.Tables("Z_TabMansioni")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabMansioniDataTable(ds.Tables("Z_TabMansioni")))
            End If
            If (Not (ds.Tables("Z_CampiDP")) Is Nothing) Then
                MyBase.Tables.Add(New Z_CampiDPDataTable(ds.Tables("Z_CampiDP")))
            End If
            If (Not (ds.Tables("Z_VarDP")) Is Nothing) Then
                MyBase.Tables.Add(New Z_VarDPDataTable(ds.Tables("Z_VarDP")))
            End If
            If (Not (ds.Tables("Z_NumDP_Ela")) Is Nothing) Then
                MyBase.Tables.Add(New Z_NumDP_ElaDataTable(ds.Tables("Z_NumDP_Ela")))
            End If
            If (Not (ds.Tables("Z_TestiDP_Ela")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TestiDP_ElaDataTable(ds.Tables("Z_TestiDP_Ela")))
            End If
            If (Not (ds.Tables("Z_NumDP_Per")) Is Nothing) Then
                MyBase.Tables.Add(New Z_NumDP_PerDataTable(ds.Tables("Z_NumDP_Per")))
            End If
            If (Not (ds.Tables("Z_TestiDP_Per")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TestiDP_PerDataTable(ds.Tables("Z_TestiDP_Per")))
            End If
            If (Not (ds.Tables("Z_SCaRi")) Is Nothing) Then
                MyBase.Tables.Add(New Z_SCaRiDataTable(ds.Tables("Z_SCaRi")))
            End If
            If (Not (ds.Tables("Z_SCaTe")) Is Nothing) Then
                MyBase.Tables.Add(New Z_SCaTeDataTable(ds.Tables("Z_SCaTe")))
            End If
            If (Not (ds.Tables("Z_TabRisultati")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabRisultatiDataTable(ds.Tables("Z_TabRisultati")))
            End If
            If (Not (ds.Tables("Z_TabCatDes")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabCatDesDataTable(ds.Tables("Z_TabCatDes")))
            End If
            If (Not (ds.Tables("Z_TabCatDati")) Is Nothing) Then
                MyBase.Tables.Add(New Z_TabCatDatiDataTable(ds.Tables("Z_TabCatDati")))
            End If
            If (Not (ds.Tables("Z_ControlloStato")) Is Nothing) Then
                MyBase.Tables.Add(New Z_ControlloStatoDataTable(ds.Tables("Z_ControlloStato")))
            End If
            If (Not (ds.Tables("Z_AusMeseDes")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AusMeseDesDataTable(ds.Tables("Z_AusMeseDes")))
            End If
            If (Not (ds.Tables("Z_AusMeseTab")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AusMeseTabDataTable(ds.Tables("Z_AusMeseTab")))
            End If
            If (Not (ds.Tables("G_AnaErog")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogDataTable(ds.Tables("G_AnaErog")))
            End If
            If (Not (ds.Tables("Z_AnaDP")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AnaDPDataTable(ds.Tables("Z_AnaDP")))
            End If
            If (Not (ds.Tables("Z_AnaDP1")) Is Nothing) Then
                MyBase.Tables.Add(New Z_AnaDP1DataTable(ds.Tables("Z_AnaDP1")))
            End If
            If (Not (ds.Tables("P_GesPresenzeLU")) Is Nothing) Then
                MyBase.Tables.Add(New P_GesPresenzeLUDataTable(ds.Tables("P_GesPresenzeLU")))
            End If
            If (Not (ds.Tables("P_GesPresenzeLU1")) Is Nothing) Then
                MyBase.Tables.Add(New P_GesPresenzeLU1DataTable(ds.Tables("P_GesPresenzeLU1")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
