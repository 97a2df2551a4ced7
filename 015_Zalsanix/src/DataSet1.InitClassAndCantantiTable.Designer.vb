Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Schema
Imports System.ComponentModel

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCantanti = CType(MyBase.Tables("Cantanti"),CantantiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCantanti) Is Nothing) Then
                Me.tableCantanti.InitVars
            End If
        End If
        Me.tableBrani = CType(MyBase.Tables("Brani"),BraniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBrani) Is Nothing) Then
                Me.tableBrani.InitVars
            End If
        End If
        Me.tableLabelCopy = CType(MyBase.Tables("LabelCopy"),LabelCopyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLabelCopy) Is Nothing) Then
                Me.tableLabelCopy.InitVars
            End If
        End If
        Me.tableBrani1 = CType(MyBase.Tables("Brani1"),Brani1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBrani1) Is Nothing) Then
                Me.tableBrani1.InitVars
            End If
        End If
        Me.tableLabelCopy1 = CType(MyBase.Tables("LabelCopy1"),LabelCopy1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableLabelCopy1) Is Nothing) Then
                Me.tableLabelCopy1.InitVars
            End If
        End If
        Me.tableCantanti1 = CType(MyBase.Tables("Cantanti1"),Cantanti1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableCantanti1) Is Nothing) Then
                Me.tableCantanti1.InitVars
            End If
        End If
        Me.tableBraniCantanti = CType(MyBase.Tables("BraniCantanti"),BraniCantantiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBraniCantanti) Is Nothing) Then
                Me.tableBraniCantanti.InitVars
            End If
        End If
        Me.tableLabelCopyBrani = CType(MyBase.Tables("LabelCopyBrani"),LabelCopyBraniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLabelCopyBrani) Is Nothing) Then
                Me.tableLabelCopyBrani.InitVars
            End If
        End If
        Me.tableTipi_Supporto = CType(MyBase.Tables("Tipi_Supporto"),Tipi_SupportoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTipi_Supporto) Is Nothing) Then
                Me.tableTipi_Supporto.InitVars
            End If
        End If
        Me.tableComuni = CType(MyBase.Tables("Comuni"),ComuniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComuni) Is Nothing) Then
                Me.tableComuni.InitVars
            End If
        End If
        Me.tableLabelCopyBraniGriglia = CType(MyBase.Tables("LabelCopyBraniGriglia"),LabelCopyBraniGrigliaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLabelCopyBraniGriglia) Is Nothing) Then
                Me.tableLabelCopyBraniGriglia.InitVars
            End If
        End If
        Me.tableCantantiGriglia = CType(MyBase.Tables("CantantiGriglia"),CantantiGrigliaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCantantiGriglia) Is Nothing) Then
                Me.tableCantantiGriglia.InitVars
            End If
        End If
        Me.tableOutput = CType(MyBase.Tables("Output"),OutputDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOutput) Is Nothing) Then
                Me.tableOutput.InitVars
            End If
        End If
        Me.tableStoricoBrani = CType(MyBase.Tables("StoricoBrani"),StoricoBraniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStoricoBrani) Is Nothing) Then
                Me.tableStoricoBrani.InitVars
            End If
        End If
        Me.tableVW_RilevamentiAlbum = CType(MyBase.Tables("VW_RilevamentiAlbum"),VW_RilevamentiAlbumDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVW_RilevamentiAlbum) Is Nothing) Then
                Me.tableVW_RilevamentiAlbum.InitVars
            End If
        End If
        Me.tableVW_log = CType(MyBase.Tables("VW_log"),VW_logDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVW_log) Is Nothing) Then
                Me.tableVW_log.InitVars
            End If
        End If
        Me.tableVW_log1 = CType(MyBase.Tables("VW_log1"),VW_log1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVW_log1) Is Nothing) Then
                Me.tableVW_log1.InitVars
            End If
        End If
        Me.tableVW_log2 = CType(MyBase.Tables("VW_log2"),VW_log2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVW_log2) Is Nothing) Then
                Me.tableVW_log2.InitVars
            End If
        End If
        Me.tableVW_log3 = CType(MyBase.Tables("VW_log3"),VW_log3DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVW_log3) Is Nothing) Then
                Me.tableVW_log3.InitVars
            End If
        End If
        Me.tableE_Eventi = CType(MyBase.Tables("E_Eventi"),E_EventiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableE_Eventi) Is Nothing) Then
                Me.tableE_Eventi.InitVars
            End If
        End If
        Me.tableEroganti = CType(MyBase.Tables("Eroganti"),ErogantiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEroganti) Is Nothing) Then
                Me.tableEroganti.InitVars
            End If
        End If
        Me.relationFK_OpereAutori_Opera = Me.Relations("FK_OpereAutori_Opera")
        Me.relationLabelCopy1_LabelCopyBrani = Me.Relations("LabelCopy1_LabelCopyBrani")
        Me.relationBrani1_LabelCopyBrani = Me.Relations("Brani1_LabelCopyBrani")
        Me.relationCantanti_BraniCantanti = Me.Relations("Cantanti_BraniCantanti")
        Me.relationFK_StoricoBrani_Brani = Me.Relations("FK_StoricoBrani_Brani")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCantanti = New CantantiDataTable()
        MyBase.Tables.Add(Me.tableCantanti)
        Me.tableBrani = New BraniDataTable()
        MyBase.Tables.Add(Me.tableBrani)
        Me.tableLabelCopy = New LabelCopyDataTable()
        MyBase.Tables.Add(Me.tableLabelCopy)
        Me.tableBrani1 = New Brani1DataTable()
        MyBase.Tables.Add(Me.tableBrani1)
        Me.tableLabelCopy1 = New LabelCopy1DataTable()
        MyBase.Tables.Add(Me.tableLabelCopy1)
        Me.tableCantanti1 = New Cantanti1DataTable()
        MyBase.Tables.Add(Me.tableCantanti1)
        Me.tableBraniCantanti = New BraniCantantiDataTable()
        MyBase.Tables.Add(Me.tableBraniCantanti)
        Me.tableLabelCopyBrani = New LabelCopyBraniDataTable()
        MyBase.Tables.Add(Me.tableLabelCopyBrani)
        Me.tableTipi_Supporto = New Tipi_SupportoDataTable()
        MyBase.Tables.Add(Me.tableTipi_Supporto)
        Me.tableComuni = New ComuniDataTable()
        MyBase.Tables.Add(Me.tableComuni)
        Me.tableLabelCopyBraniGriglia = New LabelCopyBraniGrigliaDataTable()
        MyBase.Tables.Add(Me.tableLabelCopyBraniGriglia)
        Me.tableCantantiGriglia = New CantantiGrigliaDataTable()
        MyBase.Tables.Add(Me.tableCantantiGriglia)
        Me.tableOutput = New OutputDataTable()
        MyBase.Tables.Add(Me.tableOutput)
        Me.tableStoricoBrani = New StoricoBraniDataTable()
        MyBase.Tables.Add(Me.tableStoricoBrani)
        Me.tableVW_RilevamentiAlbum = New VW_RilevamentiAlbumDataTable()
        MyBase.Tables.Add(Me.tableVW_RilevamentiAlbum)
        Me.tableVW_log = New VW_logDataTable()
        MyBase.Tables.Add(Me.tableVW_log)
        Me.tableVW_log1 = New VW_log1DataTable()
        MyBase.Tables.Add(Me.tableVW_log1)
        Me.tableVW_log2 = New VW_log2DataTable()
        MyBase.Tables.Add(Me.tableVW_log2)
        Me.tableVW_log3 = New VW_log3DataTable()
        MyBase.Tables.Add(Me.tableVW_log3)
        Me.tableE_Eventi = New E_EventiDataTable()
        MyBase.Tables.Add(Me.tableE_Eventi)
        Me.tableEroganti = New ErogantiDataTable()
        MyBase.Tables.Add(Me.tableEroganti)
        Me.relationFK_OpereAutori_Opera = New Global.System.Data.DataRelation("FK_OpereAutori_Opera", New Global.System.Data.DataColumn() {Me.tableBrani1.ISRCColumn}, New Global.System.Data.DataColumn() {Me.tableBraniCantanti.ISRCColumn}, false)
        Me.Relations.Add(Me.relationFK_OpereAutori_Opera)
        Me.relationLabelCopy1_LabelCopyBrani = New Global.System.Data.DataRelation("LabelCopy1_LabelCopyBrani", New Global.System.Data.DataColumn() {Me.tableLabelCopy1.CodLabelCopyColumn}, New Global.System.Data.DataColumn() {Me.tableLabelCopyBrani.CodLabelCopyColumn}, false)
        Me.Relations.Add(Me.relationLabelCopy1_LabelCopyBrani)
        Me.relationBrani1_LabelCopyBrani = New Global.System.Data.DataRelation("Brani1_LabelCopyBrani", New Global.System.Data.DataColumn() {Me.tableBrani1.ISRCColumn}, New Global.System.Data.DataColumn() {Me.tableLabelCopyBrani.ISRCColumn}, false)
        Me.Relations.Add(Me.relationBrani1_LabelCopyBrani)
        Me.relationCantanti_BraniCantanti = New Global.System.Data.DataRelation("Cantanti_BraniCantanti", New Global.System.Data.DataColumn() {Me.tableCantanti1.CoFiColumn}, New Global.System.Data.DataColumn() {Me.tableBraniCantanti.CoFiColumn}, false)
        Me.Relations.Add(Me.relationCantanti_BraniCantanti)
        Me.relationFK_StoricoBrani_Brani = New Global.System.Data.DataRelation("FK_StoricoBrani_Brani", New Global.System.Data.DataColumn() {Me.tableBrani1.ISRCColumn}, New Global.System.Data.DataColumn() {Me.tableStoricoBrani.ISRCColumn}, false)
        Me.Relations.Add(Me.relationFK_StoricoBrani_Brani)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCantanti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeBrani() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLabelCopy() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeBrani1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLabelCopy1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCantanti1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeBraniCantanti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLabelCopyBrani() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTipi_Supporto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeComuni() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLabelCopyBraniGriglia() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCantantiGriglia() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeOutput() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeStoricoBrani() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeVW_RilevamentiAlbum() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeVW_log() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeVW_log1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeVW_log2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeVW_log3() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeE_Eventi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeEroganti() As Boolean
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CantantiDataTable
        Inherits Global.System.Data.TypedTableBase(Of CantantiRow)
        
        Private columnCoFi As Global.System.Data.DataColumn
        
        Private columnPseudonimo As Global.System.Data.DataColumn
        
        Private columnC As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Cantanti"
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
        Public ReadOnly Property CoFiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoFi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PseudonimoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPseudonimo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CantantiRow
            Get
                Return CType(Me.Rows(index),CantantiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CantantiRowChanging As CantantiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CantantiRowChanged As CantantiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CantantiRowDeleting As CantantiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CantantiRowDeleted As CantantiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddCantantiRow(ByVal row As CantantiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddCantantiRow(ByVal CoFi As String, ByVal Pseudonimo As String, ByVal C As String) As CantantiRow
            Dim rowCantantiRow As CantantiRow = CType(Me.NewRow,CantantiRow)
            Dim columnValuesArray() As Object = New Object() {CoFi, Pseudonimo, C}
            rowCantantiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCantantiRow)
            Return rowCantantiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCoFi(ByVal CoFi As String) As CantantiRow
            Return CType(Me.Rows.Find(New Object() {CoFi}),CantantiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CantantiDataTable = CType(MyBase.Clone,CantantiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CantantiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCoFi = MyBase.Columns("CoFi")
            Me.columnPseudonimo = MyBase.Columns("Pseudonimo")
            Me.columnC = MyBase.Columns("C")
        End Sub
        
    End Class
    
End Class
