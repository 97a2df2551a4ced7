'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("APWGEN_GF"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class APWGEN_GF
    Inherits Global.System.Data.DataSet
    
    Private tableGF_Attivita As GF_AttivitaDataTable
    
    Private tableGF_Listino As GF_ListinoDataTable
    
    Private tableA_Utenti As A_UtentiDataTable
    
    Private tablevw_GF_AttivitaListino As vw_GF_AttivitaListinoDataTable
    
    Private tableGF_AttivitaSvolte As GF_AttivitaSvolteDataTable
    
    Private tablevw_GF_AttivitaSvolte As vw_GF_AttivitaSvolteDataTable
    
    Private tableErogantiDisponibili As ErogantiDisponibiliDataTable
    
    Private tableG_anaErog As G_anaErogDataTable
    
    Private tableA_TBConf As A_TBConfDataTable
    
    Private tablevw_GF_AttivitaSvolte1 As vw_GF_AttivitaSvolte1DataTable
    
    Private relationFK_GF_Listino_GF_Attivita As Global.System.Data.DataRelation
    
    Private relationFK_GF_Listino_GF_Attivita1 As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("GF_Attivita")) Is Nothing) Then
                MyBase.Tables.Add(New GF_AttivitaDataTable(ds.Tables("GF_Attivita")))
            End If
            If (Not (ds.Tables("GF_Listino")) Is Nothing) Then
                MyBase.Tables.Add(New GF_ListinoDataTable(ds.Tables("GF_Listino")))
            End If
            If (Not (ds.Tables("A_Utenti")) Is Nothing) Then
                MyBase.Tables.Add(New A_UtentiDataTable(ds.Tables("A_Utenti")))
            End If
            If (Not (ds.Tables("vw_GF_AttivitaListino")) Is Nothing) Then
                MyBase.Tables.Add(New vw_GF_AttivitaListinoDataTable(ds.Tables("vw_GF_AttivitaListino")))
            End If
            If (Not (ds.Tables("GF_AttivitaSvolte")) Is Nothing) Then
                MyBase.Tables.Add(New GF_AttivitaSvolteDataTable(ds.Tables("GF_AttivitaSvolte")))
            End If
            If (Not (ds.Tables("vw_GF_AttivitaSvolte")) Is Nothing) Then
                MyBase.Tables.Add(New vw_GF_AttivitaSvolteDataTable(ds.Tables("vw_GF_AttivitaSvolte")))
            End If
            If (Not (ds.Tables("ErogantiDisponibili")) Is Nothing) Then
                MyBase.Tables.Add(New ErogantiDisponibiliDataTable(ds.Tables("ErogantiDisponibili")))
            End If
            If (Not (ds.Tables("G_anaErog")) Is Nothing) Then
                MyBase.Tables.Add(New G_anaErogDataTable(ds.Tables("G_anaErog")))
            End If
            If (Not (ds.Tables("A_TBConf")) Is Nothing) Then
                MyBase.Tables.Add(New A_TBConfDataTable(ds.Tables("A_TBConf")))
            End If
            If (Not (ds.Tables("vw_GF_AttivitaSvolte1")) Is Nothing) Then
                MyBase.Tables.Add(New vw_GF_AttivitaSvolte1DataTable(ds.Tables("vw_GF_AttivitaSvolte1")))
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
    Public ReadOnly Property GF_Attivita() As GF_AttivitaDataTable
        Get
            Return Me.tableGF_Attivita
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GF_Listino() As GF_ListinoDataTable
        Get
            Return Me.tableGF_Listino
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property A_Utenti() As A_UtentiDataTable
        Get
            Return Me.tableA_Utenti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_GF_AttivitaListino() As vw_GF_AttivitaListinoDataTable
        Get
            Return Me.tablevw_GF_AttivitaListino
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GF_AttivitaSvolte() As GF_AttivitaSvolteDataTable
        Get
            Return Me.tableGF_AttivitaSvolte
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_GF_AttivitaSvolte() As vw_GF_AttivitaSvolteDataTable
        Get
            Return Me.tablevw_GF_AttivitaSvolte
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ErogantiDisponibili() As ErogantiDisponibiliDataTable
        Get
            Return Me.tableErogantiDisponibili
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property G_anaErog() As G_anaErogDataTable
        Get
            Return Me.tableG_anaErog
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property A_TBConf() As A_TBConfDataTable
        Get
            Return Me.tableA_TBConf
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_GF_AttivitaSvolte1() As vw_GF_AttivitaSvolte1DataTable
        Get
            Return Me.tablevw_GF_AttivitaSvolte1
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
        Dim cln As APWGEN_GF = CType(MyBase.Clone,APWGEN_GF)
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
            If (Not (ds.Tables("GF_Attivita")) Is Nothing) Then
                MyBase.Tables.Add(New GF_AttivitaDataTable(ds.Tables("GF_Attivita")))
            End If
            If (Not (ds.Tables("GF_Listino")) Is Nothing) Then
                MyBase.Tables.Add(New GF_ListinoDataTable(ds.Tables("GF_Listino")))
            End If
            If (Not (ds.Tables("A_Utenti")) Is Nothing) Then
                MyBase.Tables.Add(New A_UtentiDataTable(ds.Tables("A_Utenti")))
            End If
            If (Not (ds.Tables("vw_GF_AttivitaListino")) Is Nothing) Then
                MyBase.Tables.Add(New vw_GF_AttivitaListinoDataTable(ds.Tables("vw_GF_AttivitaListino")))
            End If
            If (Not (ds.Tables("GF_AttivitaSvolte")) Is Nothing) Then
                MyBase.Tables.Add(New GF_AttivitaSvolteDataTable(ds.Tables("GF_AttivitaSvolte")))
            End If
            If (Not (ds.Tables("vw_GF_AttivitaSvolte")) Is Nothing) Then
                MyBase.Tables.Add(New vw_GF_AttivitaSvolteDataTable(ds.Tables("vw_GF_AttivitaSvolte")))
            End If
            If (Not (ds.Tables("ErogantiDisponibili")) Is Nothing) Then
                MyBase.Tables.Add(New ErogantiDisponibiliDataTable(ds.Tables("ErogantiDisponibili")))
            End If
            If (Not (ds.Tables("G_anaErog")) Is Nothing) Then
                MyBase.Tables.Add(New G_anaErogDataTable(ds.Tables("G_anaErog")))
            End If
            If (Not (ds.Tables("A_TBConf")) Is Nothing) Then
                MyBase.Tables.Add(New A_TBConfDataTable(ds.Tables("A_TBConf")))
            End If
            If (Not (ds.Tables("vw_GF_AttivitaSvolte1")) Is Nothing) Then
                MyBase.Tables.Add(New vw_GF_AttivitaSvolte1DataTable(ds.Tables("vw_GF_AttivitaSvolte1")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableGF_Attivita = CType(MyBase.Tables("GF_Attivita"),GF_AttivitaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGF_Attivita) Is Nothing) Then
                Me.tableGF_Attivita.InitVars
            End If
        End If
        Me.tableGF_Listino = CType(MyBase.Tables("GF_Listino"),GF_ListinoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGF_Listino) Is Nothing) Then
                Me.tableGF_Listino.InitVars
            End If
        End If
        Me.tableA_Utenti = CType(MyBase.Tables("A_Utenti"),A_UtentiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableA_Utenti) Is Nothing) Then
                Me.tableA_Utenti.InitVars
            End If
        End If
        Me.tablevw_GF_AttivitaListino = CType(MyBase.Tables("vw_GF_AttivitaListino"),vw_GF_AttivitaListinoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevw_GF_AttivitaListino) Is Nothing) Then
                Me.tablevw_GF_AttivitaListino.InitVars
            End If
        End If
        Me.tableGF_AttivitaSvolte = CType(MyBase.Tables("GF_AttivitaSvolte"),GF_AttivitaSvolteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGF_AttivitaSvolte) Is Nothing) Then
                Me.tableGF_AttivitaSvolte.InitVars
            End If
        End If
        Me.tablevw_GF_AttivitaSvolte = CType(MyBase.Tables("vw_GF_AttivitaSvolte"),vw_GF_AttivitaSvolteDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevw_GF_AttivitaSvolte) Is Nothing) Then
                Me.tablevw_GF_AttivitaSvolte.InitVars
            End If
        End If
        Me.tableErogantiDisponibili = CType(MyBase.Tables("ErogantiDisponibili"),ErogantiDisponibiliDataTable)
        If (initTable = true) Then
            If (Not (Me.tableErogantiDisponibili) Is Nothing) Then
                Me.tableErogantiDisponibili.InitVars
            End If
        End If
        Me.tableG_anaErog = CType(MyBase.Tables("G_anaErog"),G_anaErogDataTable)
        If (initTable = true) Then
            If (Not (Me.tableG_anaErog) Is Nothing) Then
                Me.tableG_anaErog.InitVars
            End If
        End If
        Me.tableA_TBConf = CType(MyBase.Tables("A_TBConf"),A_TBConfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableA_TBConf) Is Nothing) Then
                Me.tableA_TBConf.InitVars
            End If
        End If
        Me.tablevw_GF_AttivitaSvolte1 = CType(MyBase.Tables("vw_GF_AttivitaSvolte1"),vw_GF_AttivitaSvolte1DataTable)
        If (initTable = true) Then
            If (Not (Me.tablevw_GF_AttivitaSvolte1) Is Nothing) Then
                Me.tablevw_GF_AttivitaSvolte1.InitVars
            End If
        End If
        Me.relationFK_GF_Listino_GF_Attivita = Me.Relations("FK_GF_Listino_GF_Attivita")
        Me.relationFK_GF_Listino_GF_Attivita1 = Me.Relations("FK_GF_Listino_GF_Attivita1")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "APWGEN_GF"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/APWGEN_GF.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableGF_Attivita = New GF_AttivitaDataTable()
        MyBase.Tables.Add(Me.tableGF_Attivita)
        Me.tableGF_Listino = New GF_ListinoDataTable()
        MyBase.Tables.Add(Me.tableGF_Listino)
        Me.tableA_Utenti = New A_UtentiDataTable()
        MyBase.Tables.Add(Me.tableA_Utenti)
        Me.tablevw_GF_AttivitaListino = New vw_GF_AttivitaListinoDataTable()
        MyBase.Tables.Add(Me.tablevw_GF_AttivitaListino)
        Me.tableGF_AttivitaSvolte = New GF_AttivitaSvolteDataTable()
        MyBase.Tables.Add(Me.tableGF_AttivitaSvolte)
        Me.tablevw_GF_AttivitaSvolte = New vw_GF_AttivitaSvolteDataTable()
        MyBase.Tables.Add(Me.tablevw_GF_AttivitaSvolte)
        Me.tableErogantiDisponibili = New ErogantiDisponibiliDataTable()
        MyBase.Tables.Add(Me.tableErogantiDisponibili)
        Me.tableG_anaErog = New G_anaErogDataTable()
        MyBase.Tables.Add(Me.tableG_anaErog)
        Me.tableA_TBConf = New A_TBConfDataTable()
        MyBase.Tables.Add(Me.tableA_TBConf)
        Me.tablevw_GF_AttivitaSvolte1 = New vw_GF_AttivitaSvolte1DataTable()
        MyBase.Tables.Add(Me.tablevw_GF_AttivitaSvolte1)
        Me.relationFK_GF_Listino_GF_Attivita = New Global.System.Data.DataRelation("FK_GF_Listino_GF_Attivita", New Global.System.Data.DataColumn() {Me.tableGF_Attivita.IDColumn}, New Global.System.Data.DataColumn() {Me.tableGF_Listino.IDattivitaColumn}, false)
        Me.Relations.Add(Me.relationFK_GF_Listino_GF_Attivita)
        Me.relationFK_GF_Listino_GF_Attivita1 = New Global.System.Data.DataRelation("FK_GF_Listino_GF_Attivita1", New Global.System.Data.DataColumn() {Me.tablevw_GF_AttivitaListino.IDColumn}, New Global.System.Data.DataColumn() {Me.tableGF_Listino.IDattivitaColumn}, false)
        Me.Relations.Add(Me.relationFK_GF_Listino_GF_Attivita1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeGF_Attivita() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeGF_Listino() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeA_Utenti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializevw_GF_AttivitaListino() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeGF_AttivitaSvolte() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializevw_GF_AttivitaSvolte() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeErogantiDisponibili() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeG_anaErog() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeA_TBConf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializevw_GF_AttivitaSvolte1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As APWGEN_GF = New APWGEN_GF()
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GF_AttivitaDataTable
        Inherits Global.System.Data.TypedTableBase(Of GF_AttivitaRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        Private columnPrezzo As Global.System.Data.DataColumn
        
        Private columnisPeriodo As Global.System.Data.DataColumn
        
        Private columnisPercentuale As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "GF_Attivita"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GF_AttivitaRowChanging As GF_AttivitaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GF_AttivitaRowChanged As GF_AttivitaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GF_AttivitaRowDeleting As GF_AttivitaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GF_AttivitaRowDeleted As GF_AttivitaRowChangeEventHandler
        
    End Class
    
End Class
