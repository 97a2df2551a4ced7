Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablevw_OrdinamentoElaborati = CType(MyBase.Tables("vw_OrdinamentoElaborati"),vw_OrdinamentoElaboratiDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevw_OrdinamentoElaborati) Is Nothing) Then
                Me.tablevw_OrdinamentoElaborati.InitVars
            End If
        End If
        Me.tableZ_TabFiliali = CType(MyBase.Tables("Z_TabFiliali"),Z_TabFilialiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_TabFiliali) Is Nothing) Then
                Me.tableZ_TabFiliali.InitVars
            End If
        End If
        Me.tableZ_TabMansioni = CType(MyBase.Tables("Z_TabMansioni"),Z_TabMansioniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_TabMansioni) Is Nothing) Then
                Me.tableZ_TabMansioni.InitVars
            End If
        End If
        Me.tableZ_CampiDP = CType(MyBase.Tables("Z_CampiDP"),Z_CampiDPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_CampiDP) Is Nothing) Then
                Me.tableZ_CampiDP.InitVars
            End If
        End If
        Me.tableZ_VarDP = CType(MyBase.Tables("Z_VarDP"),Z_VarDPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_VarDP) Is Nothing) Then
                Me.tableZ_VarDP.InitVars
            End If
        End If
        Me.tableZ_NumDP_Ela = CType(MyBase.Tables("Z_NumDP_Ela"),Z_NumDP_ElaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_NumDP_Ela) Is Nothing) Then
                Me.tableZ_NumDP_Ela.InitVars
            End If
        End If
        Me.tableZ_TestiDP_Ela = CType(MyBase.Tables("Z_TestiDP_Ela"),Z_TestiDP_ElaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_TestiDP_Ela) Is Nothing) Then
                Me.tableZ_TestiDP_Ela.InitVars
            End If
        End If
        Me.tableZ_NumDP_Per = CType(MyBase.Tables("Z_NumDP_Per"),Z_NumDP_PerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_NumDP_Per) Is Nothing) Then
                Me.tableZ_NumDP_Per.InitVars
            End If
        End If
        Me.tableZ_TestiDP_Per = CType(MyBase.Tables("Z_TestiDP_Per"),Z_TestiDP_PerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_TestiDP_Per) Is Nothing) Then
                Me.tableZ_TestiDP_Per.InitVars
            End If
        End If
        Me.tableZ_SCaRi = CType(MyBase.Tables("Z_SCaRi"),Z_SCaRiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_SCaRi) Is Nothing) Then
                Me.tableZ_SCaRi.InitVars
            End If
        End If
        Me.tableZ_SCaTe = CType(MyBase.Tables("Z_SCaTe"),Z_SCaTeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_SCaTe) Is Nothing) Then
                Me.tableZ_SCaTe.InitVars
            End If
        End If
        Me.tableZ_TabRisultati = CType(MyBase.Tables("Z_TabRisultati"),Z_TabRisultatiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_TabRisultati) Is Nothing) Then
                Me.tableZ_TabRisultati.InitVars
            End If
        End If
        Me.tableZ_TabCatDes = CType(MyBase.Tables("Z_TabCatDes"),Z_TabCatDesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_TabCatDes) Is Nothing) Then
                Me.tableZ_TabCatDes.InitVars
            End If
        End If
        Me.tableZ_TabCatDati = CType(MyBase.Tables("Z_TabCatDati"),Z_TabCatDatiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_TabCatDati) Is Nothing) Then
                Me.tableZ_TabCatDati.InitVars
            End If
        End If
        Me.tableZ_ControlloStato = CType(MyBase.Tables("Z_ControlloStato"),Z_ControlloStatoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_ControlloStato) Is Nothing) Then
                Me.tableZ_ControlloStato.InitVars
            End If
        End If
        Me.tableZ_AusMeseDes = CType(MyBase.Tables("Z_AusMeseDes"),Z_AusMeseDesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_AusMeseDes) Is Nothing) Then
                Me.tableZ_AusMeseDes.InitVars
            End If
        End If
        Me.tableZ_AusMeseTab = CType(MyBase.Tables("Z_AusMeseTab"),Z_AusMeseTabDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_AusMeseTab) Is Nothing) Then
                Me.tableZ_AusMeseTab.InitVars
            End If
        End If
        Me.tableG_AnaErog = CType(MyBase.Tables("G_AnaErog"),G_AnaErogDataTable)
        If (initTable = true) Then
            If (Not (Me.tableG_AnaErog) Is Nothing) Then
                Me.tableG_AnaErog.InitVars
            End If
        End If
        Me.tableZ_AnaDP = CType(MyBase.Tables("Z_AnaDP"),Z_AnaDPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_AnaDP) Is Nothing) Then
                Me.tableZ_AnaDP.InitVars
            End If
        End If
        Me.tableZ_AnaDP1 = CType(MyBase.Tables("Z_AnaDP1"),Z_AnaDP1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_AnaDP1) Is Nothing) Then
                Me.tableZ_AnaDP1.InitVars
            End If
        End If
        Me.tableP_GesPresenzeLU = CType(MyBase.Tables("P_GesPresenzeLU"),P_GesPresenzeLUDataTable)
        If (initTable = true) Then
            If (Not (Me.tableP_GesPresenzeLU) Is Nothing) Then
                Me.tableP_GesPresenzeLU.InitVars
            End If
        End If
        Me.tableP_GesPresenzeLU1 = CType(MyBase.Tables("P_GesPresenzeLU1"),P_GesPresenzeLU1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableP_GesPresenzeLU1) Is Nothing) Then
                Me.tableP_GesPresenzeLU1.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "AppEro"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/AppEro.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablevw_OrdinamentoElaborati = New vw_OrdinamentoElaboratiDataTable()
        MyBase.Tables.Add(Me.tablevw_OrdinamentoElaborati)
        Me.tableZ_TabFiliali = New Z_TabFilialiDataTable()
        MyBase.Tables.Add(Me.tableZ_TabFiliali)
        Me.tableZ_TabMansioni = New Z_TabMansioniDataTable()
        MyBase.Tables.Add(Me.tableZ_TabMansioni)
        Me.tableZ_CampiDP = New Z_CampiDPDataTable()
        MyBase.Tables.Add(Me.tableZ_CampiDP)
        Me.tableZ_VarDP = New Z_VarDPDataTable()
        MyBase.Tables.Add(Me.tableZ_VarDP)
        Me.tableZ_NumDP_Ela = New Z_NumDP_ElaDataTable()
        MyBase.Tables.Add(Me.tableZ_NumDP_Ela)
        Me.tableZ_TestiDP_Ela = New Z_TestiDP_ElaDataTable()
        MyBase.Tables.Add(Me.tableZ_TestiDP_Ela)
        Me.tableZ_NumDP_Per = New Z_NumDP_PerDataTable()
        MyBase.Tables.Add(Me.tableZ_NumDP_Per)
        Me.tableZ_TestiDP_Per = New Z_TestiDP_PerDataTable()
        MyBase.Tables.Add(Me.tableZ_TestiDP_Per)
        Me.tableZ_SCaRi = New Z_SCaRiDataTable()
        MyBase.Tables.Add(Me.tableZ_SCaRi)
        Me.tableZ_SCaTe = New Z_SCaTeDataTable()
        MyBase.Tables.Add(Me.tableZ_SCaTe)
        Me.tableZ_TabRisultati = New Z_TabRisultatiDataTable()
        MyBase.Tables.Add(Me.tableZ_TabRisultati)
        Me.tableZ_TabCatDes = New Z_TabCatDesDataTable()
        MyBase.Tables.Add(Me.tableZ_TabCatDes)
        Me.tableZ_TabCatDati = New Z_TabCatDatiDataTable()
        MyBase.Tables.Add(Me.tableZ_TabCatDati)
        Me.tableZ_ControlloStato = New Z_ControlloStatoDataTable()
        MyBase.Tables.Add(Me.tableZ_ControlloStato)
        Me.tableZ_AusMeseDes = New Z_AusMeseDesDataTable()
        MyBase.Tables.Add(Me.tableZ_AusMeseDes)
        Me.tableZ_AusMeseTab = New Z_AusMeseTabDataTable()
        MyBase.Tables.Add(Me.tableZ_AusMeseTab)
        Me.tableG_AnaErog = New G_AnaErogDataTable()
        MyBase.Tables.Add(Me.tableG_AnaErog)
        Me.tableZ_AnaDP = New Z_AnaDPDataTable()
        MyBase.Tables.Add(Me.tableZ_AnaDP)
        Me.tableZ_AnaDP1 = New Z_AnaDP1DataTable()
        MyBase.Tables.Add(Me.tableZ_AnaDP1)
        Me.tableP_GesPresenzeLU = New P_GesPresenzeLUDataTable()
        MyBase.Tables.Add(Me.tableP_GesPresenzeLU)
        Me.tableP_GesPresenzeLU1 = New P_GesPresenzeLU1DataTable()
        MyBase.Tables.Add(Me.tableP_GesPresenzeLU1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializevw_OrdinamentoElaborati() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_TabFiliali() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_TabMansioni() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_CampiDP() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_VarDP() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_NumDP_Ela() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_TestiDP_Ela() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_NumDP_Per() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_TestiDP_Per() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_SCaRi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_SCaTe() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_TabRisultati() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_TabCatDes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_TabCatDati() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_ControlloStato() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_AusMeseDes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_AusMeseTab() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeG_AnaErog() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_AnaDP() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZ_AnaDP1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeP_GesPresenzeLU() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeP_GesPresenzeLU1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As AppEro = New AppEro()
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
    Partial Public Class vw_OrdinamentoElaboratiDataTable
        Inherits Global.System.Data.TypedTableBase(Of vw_OrdinamentoElaboratiRow)
        
        Private columnCodErogante As Global.System.Data.DataColumn
        
        Private columnNuri As Global.System.Data.DataColumn
        
        Private columnNDP1 As Global.System.Data.DataColumn
        
        Private columnNDP2 As Global.System.Data.DataColumn
        
        Private columnNDP3 As Global.System.Data.DataColumn
        
        Private columnDett As Global.System.Data.DataColumn
        
        Private columnCres As Global.System.Data.DataColumn
        
        Private columnLiv1 As Global.System.Data.DataColumn
        
        Private columnLiv2 As Global.System.Data.DataColumn
        
        Private columnLiv3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vw_OrdinamentoElaborati"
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
        Public ReadOnly Property NuriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNuri
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NDP1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNDP1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NDP2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNDP2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NDP3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNDP3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DettColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDett
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCres
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Liv1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLiv1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Liv2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLiv2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Liv3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLiv3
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As vw_OrdinamentoElaboratiRow
            Get
                Return CType(Me.Rows(index),vw_OrdinamentoElaboratiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw_OrdinamentoElaboratiRowChanging As vw_OrdinamentoElaboratiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw_OrdinamentoElaboratiRowChanged As vw_OrdinamentoElaboratiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw_OrdinamentoElaboratiRowDeleting As vw_OrdinamentoElaboratiRowChangeEventHandler
        
    End Class
    
End Class
