Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("AppEro4"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class AppEro4
    Inherits Global.System.Data.DataSet
    
    Private tableG_AnaErog As G_AnaErogDataTable
    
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
            If (Not (ds.Tables("G_AnaErog")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogDataTable(ds.Tables("G_AnaErog")))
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
    Public ReadOnly Property G_AnaErog() As G_AnaErogDataTable
        Get
            Return Me.tableG_AnaErog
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
        Dim cln As AppEro4 = CType(MyBase.Clone,AppEro4)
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
            If (Not (ds.Tables("G_AnaErog")) Is Nothing) Then
                MyBase.Tables.Add(New G_AnaErogDataTable(ds.Tables("G_AnaErog")))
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
        Me.tableG_AnaErog = CType(MyBase.Tables("G_AnaErog"),G_AnaErogDataTable)
        If (initTable = true) Then
            If (Not (Me.tableG_AnaErog) Is Nothing) Then
                Me.tableG_AnaErog.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "AppEro4"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/AppEro4.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableG_AnaErog = New G_AnaErogDataTable()
        MyBase.Tables.Add(Me.tableG_AnaErog)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeG_AnaErog() As Boolean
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
        Dim ds As AppEro4 = New AppEro4()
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
    Partial Public Class G_AnaErogDataTable
        Inherits Global.System.Data.TypedTableBase(Of G_AnaErogRow)
        
        Private columnCodErogante As Global.System.Data.DataColumn
        
        Private columnUtBl As Global.System.Data.DataColumn
        
        Private columnPiCf As Global.System.Data.DataColumn
        
        Private columnRags As Global.System.Data.DataColumn
        
        Private columnDebr As Global.System.Data.DataColumn
        
        Private columnRagn As Global.System.Data.DataColumn
        
        Private columnReno As Global.System.Data.DataColumn
        
        Private columnSess As Global.System.Data.DataColumn
        
        Private columnDnas As Global.System.Data.DataColumn
        
        Private columnCona As Global.System.Data.DataColumn
        
        Private columnPrna As Global.System.Data.DataColumn
        
        Private columnNtel As Global.System.Data.DataColumn
        
        Private columnNfax As Global.System.Data.DataColumn
        
        Private columnEmai As Global.System.Data.DataColumn
        
        Private columnIndi As Global.System.Data.DataColumn
        
        Private columnCoap As Global.System.Data.DataColumn
        
        Private columnComu As Global.System.Data.DataColumn
        
        Private columnProv As Global.System.Data.DataColumn
        
        Private columnIndl As Global.System.Data.DataColumn
        
        Private columnCapl As Global.System.Data.DataColumn
        
        Private columnComl As Global.System.Data.DataColumn
        
        Private columnProl As Global.System.Data.DataColumn
        
        Private columnIndf As Global.System.Data.DataColumn
        
        Private columnCapf As Global.System.Data.DataColumn
        
        Private columnComf As Global.System.Data.DataColumn
        
        Private columnProf As Global.System.Data.DataColumn
        
        Private columnCofr As Global.System.Data.DataColumn
        
        Private columnCclr As Global.System.Data.DataColumn
        
        Private columnColr As Global.System.Data.DataColumn
        
        Private columnNolr As Global.System.Data.DataColumn
        
        Private columnSelr As Global.System.Data.DataColumn
        
        Private columnDnlr As Global.System.Data.DataColumn
        
        Private columnCnlr As Global.System.Data.DataColumn
        
        Private columnPnlr As Global.System.Data.DataColumn
        
        Private columnInlr As Global.System.Data.DataColumn
        
        Private columnCrlr As Global.System.Data.DataColumn
        
        Private columnCplr As Global.System.Data.DataColumn
        
        Private columnPrlr As Global.System.Data.DataColumn
        
        Private columnTelr As Global.System.Data.DataColumn
        
        Private columnNagi As Global.System.Data.DataColumn
        
        Private columnTiat As Global.System.Data.DataColumn
        
        Private columnMain As Global.System.Data.DataColumn
        
        Private columnCsc1 As Global.System.Data.DataColumn
        
        Private columnCoau As Global.System.Data.DataColumn
        
        Private columnDmqi As Global.System.Data.DataColumn
        
        Private columnSein As Global.System.Data.DataColumn
        
        Private columnCsap As Global.System.Data.DataColumn
        
        Private columnCois As Global.System.Data.DataColumn
        
        Private columnStdm As Global.System.Data.DataColumn
        
        Private columnFila As Global.System.Data.DataColumn
        
        Private columnCsin As Global.System.Data.DataColumn
        
        Private columnMail As Global.System.Data.DataColumn
        
        Private columnPiva As Global.System.Data.DataColumn
        
        Private columnDces As Global.System.Data.DataColumn
        
        Private columnRara As Global.System.Data.DataColumn
        
        Private columnRcts As Global.System.Data.DataColumn
        
        Private columnScoi As Global.System.Data.DataColumn
        
        Private columnBoll As Global.System.Data.DataColumn
        
        Private columnCt15 As Global.System.Data.DataColumn
        
        Private columnCrim As Global.System.Data.DataColumn
        
        Private columnInas As Global.System.Data.DataColumn
        
        Private columnIacc As Global.System.Data.DataColumn
        
        Private columnIacp As Global.System.Data.DataColumn
        
        Private columnMaen As Global.System.Data.DataColumn
        
        Private columnCaim As Global.System.Data.DataColumn
        
        Private columnFoso As Global.System.Data.DataColumn
        
        Private columnCsen As Global.System.Data.DataColumn
        
        Private columnNudi As Global.System.Data.DataColumn
        
        Private columnCDP1 As Global.System.Data.DataColumn
        
        Private columnCDP2 As Global.System.Data.DataColumn
        
        Private columnCDP3 As Global.System.Data.DataColumn
        
        Private columnCDP4 As Global.System.Data.DataColumn
        
        Private columnCDP5 As Global.System.Data.DataColumn
        
        Private columnCDP6 As Global.System.Data.DataColumn
        
        Private columnCDP7 As Global.System.Data.DataColumn
        
        Private columnCDP8 As Global.System.Data.DataColumn
        
        Private columnCDP9 As Global.System.Data.DataColumn
        
        Private columnCDP10 As Global.System.Data.DataColumn
        
        Private columnCDP11 As Global.System.Data.DataColumn
        
        Private columnCDP12 As Global.System.Data.DataColumn
        
        Private columnCDP13 As Global.System.Data.DataColumn
        
        Private columnCDP14 As Global.System.Data.DataColumn
        
        Private columnCDP15 As Global.System.Data.DataColumn
        
        Private columnCDP16 As Global.System.Data.DataColumn
        
        Private columnCDP17 As Global.System.Data.DataColumn
        
        Private columnFiel As Global.System.Data.DataColumn
        
        Private columnCfsi As Global.System.Data.DataColumn
        
        Private columnVasl As Global.System.Data.DataColumn
        
        Private columnAtti As Global.System.Data.DataColumn
        
        Private columnStat As Global.System.Data.DataColumn
        
        Private columnCong As Global.System.Data.DataColumn
        
        Private columnSitu As Global.System.Data.DataColumn
        
        Private columnCrut As Global.System.Data.DataColumn
        
        Private columnImcr As Global.System.Data.DataColumn
        
        Private columnExpr As Global.System.Data.DataColumn
        
        Private columnM7701 As Global.System.Data.DataColumn
        
        Private columnM7702 As Global.System.Data.DataColumn
        
        Private columnCfit As Global.System.Data.DataColumn
        
        Private columnNiac As Global.System.Data.DataColumn
        
        Private columnNupr As Global.System.Data.DataColumn
        
        Private columnDapr As Global.System.Data.DataColumn
        
        Private columnAtqc As Global.System.Data.DataColumn
        
        Private columnCfir As Global.System.Data.DataColumn
        
        Private columnChac As Global.System.Data.DataColumn
        
        Private columnChpe As Global.System.Data.DataColumn
        
        Private columnFpda As Global.System.Data.DataColumn
        
        Private columnFpal As Global.System.Data.DataColumn
        
        Private columnRida As Global.System.Data.DataColumn
        
        Private columnRial As Global.System.Data.DataColumn
        
        Private columnNout As Global.System.Data.DataColumn
        
        Private columnFlse As Global.System.Data.DataColumn
        
        Private columnEuro As Global.System.Data.DataColumn
        
        Private columnInpd As Global.System.Data.DataColumn
        
        Private columns01 As Global.System.Data.DataColumn
        
        Private columns02 As Global.System.Data.DataColumn
        
        Private columns03 As Global.System.Data.DataColumn
        
        Private columns04 As Global.System.Data.DataColumn
        
        Private columns05 As Global.System.Data.DataColumn
        
        Private columns06 As Global.System.Data.DataColumn
        
        Private columns07 As Global.System.Data.DataColumn
        
        Private columns08 As Global.System.Data.DataColumn
        
        Private columns09 As Global.System.Data.DataColumn
        
        Private columns10 As Global.System.Data.DataColumn
        
        Private columns11 As Global.System.Data.DataColumn
        
        Private columns12 As Global.System.Data.DataColumn
        
        Private columns13 As Global.System.Data.DataColumn
        
        Private columns14 As Global.System.Data.DataColumn
        
        Private columns15 As Global.System.Data.DataColumn
        
        Private columns16 As Global.System.Data.DataColumn
        
        Private columns17 As Global.System.Data.DataColumn
        
        Private columns18 As Global.System.Data.DataColumn
        
        Private columns19 As Global.System.Data.DataColumn
        
        Private columns20 As Global.System.Data.DataColumn
        
        Private columns21 As Global.System.Data.DataColumn
        
        Private columns22 As Global.System.Data.DataColumn
        
        Private columns23 As Global.System.Data.DataColumn
        
        Private columns24 As Global.System.Data.DataColumn
        
        Private columns25 As Global.System.Data.DataColumn
        
        Private columns26 As Global.System.Data.DataColumn
        
        Private columns27 As Global.System.Data.DataColumn
        
        Private columns28 As Global.System.Data.DataColumn
        
        Private columns29 As Global.System.Data.DataColumn
        
        Private columns30 As Global.System.Data.DataColumn
        
        Private columns31 As Global.System.Data.DataColumn
        
        Private columns32 As Global.System.Data.DataColumn
        
        Private columns33 As Global.System.Data.DataColumn
        
        Private columns34 As Global.System.Data.DataColumn
        
        Private columns35 As Global.System.Data.DataColumn
        
        Private columns36 As Global.System.Data.DataColumn
        
        Private columns37 As Global.System.Data.DataColumn
        
        Private columns38 As Global.System.Data.DataColumn
        
        Private columns39 As Global.System.Data.DataColumn
        
        Private columns40 As Global.System.Data.DataColumn
        
        Private columns41 As Global.System.Data.DataColumn
        
        Private columns42 As Global.System.Data.DataColumn
        
        Private columns43 As Global.System.Data.DataColumn
        
        Private columns44 As Global.System.Data.DataColumn
        
        Private columns45 As Global.System.Data.DataColumn
        
        Private columns46 As Global.System.Data.DataColumn
        
        Private columns47 As Global.System.Data.DataColumn
        
        Private columns48 As Global.System.Data.DataColumn
        
        Private columns49 As Global.System.Data.DataColumn
        
        Private columns50 As Global.System.Data.DataColumn
        
        Private columns51 As Global.System.Data.DataColumn
        
        Private columns52 As Global.System.Data.DataColumn
        
        Private columns53 As Global.System.Data.DataColumn
        
        Private columns54 As Global.System.Data.DataColumn
        
        Private columns55 As Global.System.Data.DataColumn
        
        Private columns56 As Global.System.Data.DataColumn
        
        Private columns57 As Global.System.Data.DataColumn
        
        Private columns58 As Global.System.Data.DataColumn
        
        Private columnd01 As Global.System.Data.DataColumn
        
        Private columnd02 As Global.System.Data.DataColumn
        
        Private columnd03 As Global.System.Data.DataColumn
        
        Private columnd04 As Global.System.Data.DataColumn
        
        Private columnd05 As Global.System.Data.DataColumn
        
        Private columnd06 As Global.System.Data.DataColumn
        
        Private columnd07 As Global.System.Data.DataColumn
        
        Private columnd08 As Global.System.Data.DataColumn
        
        Private columnd09 As Global.System.Data.DataColumn
        
        Private columnd10 As Global.System.Data.DataColumn
        
        Private columnn01 As Global.System.Data.DataColumn
        
        Private columnn02 As Global.System.Data.DataColumn
        
        Private columnn03 As Global.System.Data.DataColumn
        
        Private columnn04 As Global.System.Data.DataColumn
        
        Private columnn05 As Global.System.Data.DataColumn
        
        Private columnn06 As Global.System.Data.DataColumn
        
        Private columnn07 As Global.System.Data.DataColumn
        
        Private columnn08 As Global.System.Data.DataColumn
        
        Private columnn09 As Global.System.Data.DataColumn
        
        Private columnn10 As Global.System.Data.DataColumn
        
        Private columnn11 As Global.System.Data.DataColumn
        
        Private columnn12 As Global.System.Data.DataColumn
        
        Private columnn13 As Global.System.Data.DataColumn
        
        Private columnn14 As Global.System.Data.DataColumn
        
        Private columnn15 As Global.System.Data.DataColumn
        
        Private columnn16 As Global.System.Data.DataColumn
        
        Private columnn17 As Global.System.Data.DataColumn
        
        Private columnn18 As Global.System.Data.DataColumn
        
        Private columnn19 As Global.System.Data.DataColumn
        
        Private columnn20 As Global.System.Data.DataColumn
        
        Private columnO1 As Global.System.Data.DataColumn
        
        Private columnO2 As Global.System.Data.DataColumn
        
        Private columnO3 As Global.System.Data.DataColumn
        
        Private columnO4 As Global.System.Data.DataColumn
        
        Private columnO5 As Global.System.Data.DataColumn
        
        Private columnO6 As Global.System.Data.DataColumn
        
        Private columnO7 As Global.System.Data.DataColumn
        
        Private columnO8 As Global.System.Data.DataColumn
        
        Private columnO9 As Global.System.Data.DataColumn
        
        Private columnO10 As Global.System.Data.DataColumn
        
        Private columnBoll1 As Global.System.Data.DataColumn
        
        Private columnP01 As Global.System.Data.DataColumn
        
        Private columnP02 As Global.System.Data.DataColumn
        
        Private columnP03 As Global.System.Data.DataColumn
        
        Private columnP04 As Global.System.Data.DataColumn
        
        Private columnP05 As Global.System.Data.DataColumn
        
        Private columnP06 As Global.System.Data.DataColumn
        
        Private columnP07 As Global.System.Data.DataColumn
        
        Private columnP08 As Global.System.Data.DataColumn
        
        Private columnP09 As Global.System.Data.DataColumn
        
        Private columnP10 As Global.System.Data.DataColumn
        
        Private columnCods As Global.System.Data.DataColumn
        
        Private columnAtfr As Global.System.Data.DataColumn
        
        Private columnRieu As Global.System.Data.DataColumn
        
        Private columnTidi As Global.System.Data.DataColumn
        
        Private columnFipc As Global.System.Data.DataColumn
        
        Private columnFidi As Global.System.Data.DataColumn
        
        Private columnItdc As Global.System.Data.DataColumn
        
        Private columnItds As Global.System.Data.DataColumn
        
        Private columnRqtc As Global.System.Data.DataColumn
        
        Private columnVadf As Global.System.Data.DataColumn
        
        Private columns59 As Global.System.Data.DataColumn
        
        Private columns60 As Global.System.Data.DataColumn
        
        Private columns61 As Global.System.Data.DataColumn
        
        Private columns62 As Global.System.Data.DataColumn
        
        Private columns63 As Global.System.Data.DataColumn
        
        Private columns64 As Global.System.Data.DataColumn
        
        Private columns65 As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        Private columnO11 As Global.System.Data.DataColumn
        
        Private columnsfsr As Global.System.Data.DataColumn
        
        Private columnn21 As Global.System.Data.DataColumn
        
        Private columnPEC As Global.System.Data.DataColumn
        
        Private columnemai1 As Global.System.Data.DataColumn
        
        Private columnO12 As Global.System.Data.DataColumn
        
        Private columnO13 As Global.System.Data.DataColumn
        
        Private columnSCEspanso As Global.System.Data.DataColumn
        
        Private columns66 As Global.System.Data.DataColumn
        
        Private columnO14 As Global.System.Data.DataColumn
        
        Private columnCDP18 As Global.System.Data.DataColumn
        
        Private columns67 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "G_AnaErog"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UtBlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtBl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PiCfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPiCf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRags
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DebrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RagnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRagn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RenoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DnasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDnas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ConaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCona
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrna
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NtelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNtel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NfaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNfax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmai
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IndiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CoapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ComuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IndlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CaplColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ComlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComl
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event G_AnaErogRowChanging As G_AnaErogRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event G_AnaErogRowChanged As G_AnaErogRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event G_AnaErogRowDeleting As G_AnaErogRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event G_AnaErogRowDeleted As G_AnaErogRowChangeEventHandler
        
    End Class
    
End Class
