Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_SCaTeDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_SCaTeRow)
        
        Private columnCodErogante As Global.System.Data.DataColumn
        
        Private columnCovo As Global.System.Data.DataColumn
        
        Private columnDevo As Global.System.Data.DataColumn
        
        Private columnTipo As Global.System.Data.DataColumn
        
        Private columnINPS As Global.System.Data.DataColumn
        
        Private columnIRPE As Global.System.Data.DataColumn
        
        Private columnTFRA As Global.System.Data.DataColumn
        
        Private columnD201 As Global.System.Data.DataColumn
        
        Private columnD202 As Global.System.Data.DataColumn
        
        Private columnD203 As Global.System.Data.DataColumn
        
        Private columnD204 As Global.System.Data.DataColumn
        
        Private columnD205 As Global.System.Data.DataColumn
        
        Private columnD206 As Global.System.Data.DataColumn
        
        Private columnD207 As Global.System.Data.DataColumn
        
        Private columnD208 As Global.System.Data.DataColumn
        
        Private columnD209 As Global.System.Data.DataColumn
        
        Private columnD210 As Global.System.Data.DataColumn
        
        Private columnQual As Global.System.Data.DataColumn
        
        Private columnInib As Global.System.Data.DataColumn
        
        Private columnStdc As Global.System.Data.DataColumn
        
        Private columnProt As Global.System.Data.DataColumn
        
        Private columnSTCe As Global.System.Data.DataColumn
        
        Private columnSTBo As Global.System.Data.DataColumn
        
        Private columnModificata As Global.System.Data.DataColumn
        
        Private columnUtente As Global.System.Data.DataColumn
        
        Private columnT_Modifica As Global.System.Data.DataColumn
        
        Private columnOrigine As Global.System.Data.DataColumn
        
        Private columnProtezione As Global.System.Data.DataColumn
        
        Private columnAnnotazioni As Global.System.Data.DataColumn
        
        Private columnMaxRighe As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INPSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINPS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IRPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIRPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TFRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTFRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D201Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD201
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D202Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD202
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D203Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD203
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D204Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD204
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D205Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD205
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D206Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD206
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D207Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD207
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D208Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD208
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D209Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD209
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D210Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD210
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property InibColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInib
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StdcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStdc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STCeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTCe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STBoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTBo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModificataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModificata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T_ModificaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT_Modifica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OrigineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrigine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProtezioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProtezione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AnnotazioniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnnotazioni
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxRigheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxRighe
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Z_SCaTeRow
            Get
                Return CType(Me.Rows(index),Z_SCaTeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_SCaTeRowChanging As Z_SCaTeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_SCaTeRowChanged As Z_SCaTeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_SCaTeRowDeleting As Z_SCaTeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Z_SCaTeRowDeleted As Z_SCaTeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddZ_SCaTeRow(ByVal row As Z_SCaTeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddZ_SCaTeRow( _
                    ByVal CodErogante As Integer,  _
                    ByVal Covo As Short,  _
                    ByVal Devo As String,  _
                    ByVal Tipo As String,  _
                    ByVal INPS As String,  _
                    ByVal IRPE As String,  _
                    ByVal TFRA As String,  _
                    ByVal D201 As String,  _
                    ByVal D202 As String,  _
                    ByVal D203 As String,  _
                    ByVal D204 As String,  _
                    ByVal D205 As String,  _
                    ByVal D206 As String,  _
                    ByVal D207 As String,  _
                    ByVal D208 As String,  _
                    ByVal D209 As String,  _
                    ByVal D210 As String,  _
                    ByVal Qual As Integer,  _
                    ByVal Inib As Integer,  _
                    ByVal Stdc As Boolean,  _
                    ByVal Prot As Boolean,  _
                    ByVal STCe As Boolean,  _
                    ByVal STBo As Boolean,  _
                    ByVal Modificata As Date,  _
                    ByVal Utente As String,  _
                    ByVal T_Modifica As Byte,  _
                    ByVal Origine As Short,  _
                    ByVal Protezione As String,  _
                    ByVal Annotazioni As String,  _
                    ByVal MaxRighe As Short) As Z_SCaTeRow
            Dim rowZ_SCaTeRow As Z_SCaTeRow = CType(Me.NewRow,Z_SCaTeRow)
            Dim columnValuesArray() As Object = New Object() {CodErogante, Covo, Devo, Tipo, INPS, IRPE, TFRA, D201, D202, D203, D204, D205, D206, D207, D208, D209, D210, Qual, Inib, Stdc, Prot, STCe, STBo, Modificata, Utente, T_Modifica, Origine, Protezione, Annotazioni, MaxRighe}
            rowZ_SCaTeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_SCaTeRow)
            Return rowZ_SCaTeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCodEroganteCovo(ByVal CodErogante As Integer, ByVal Covo As Short) As Z_SCaTeRow
            Return CType(Me.Rows.Find(New Object() {CodErogante, Covo}),Z_SCaTeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_SCaTeDataTable = CType(MyBase.Clone,Z_SCaTeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_SCaTeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnCovo = MyBase.Columns("Covo")
            Me.columnDevo = MyBase.Columns("Devo")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnINPS = MyBase.Columns("INPS")
            Me.columnIRPE = MyBase.Columns("IRPE")
            Me.columnTFRA = MyBase.Columns("TFRA")
            Me.columnD201 = MyBase.Columns("D201")
            Me.columnD202 = MyBase.Columns("D202")
            Me.columnD203 = MyBase.Columns("D203")
            Me.columnD204 = MyBase.Columns("D204")
            Me.columnD205 = MyBase.Columns("D205")
            Me.columnD206 = MyBase.Columns("D206")
            Me.columnD207 = MyBase.Columns("D207")
            Me.columnD208 = MyBase.Columns("D208")
            Me.columnD209 = MyBase.Columns("D209")
            Me.columnD210 = MyBase.Columns("D210")
            Me.columnQual = MyBase.Columns("Qual")
            Me.columnInib = MyBase.Columns("Inib")
            Me.columnStdc = MyBase.Columns("Stdc")
            Me.columnProt = MyBase.Columns("Prot")
            Me.columnSTCe = MyBase.Columns("STCe")
            Me.columnSTBo = MyBase.Columns("STBo")
            Me.columnModificata = MyBase.Columns("Modificata")
            Me.columnUtente = MyBase.Columns("Utente")
            Me.columnT_Modifica = MyBase.Columns("T_Modifica")
            Me.columnOrigine = MyBase.Columns("Origine")
            Me.columnProtezione = MyBase.Columns("Protezione")
            Me.columnAnnotazioni = MyBase.Columns("Annotazioni")
            Me.columnMaxRighe = MyBase.Columns("MaxRighe")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnCovo = New Global.System.Data.DataColumn("Covo", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCovo)
            Me.columnDevo = New Global.System.Data.DataColumn("Devo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDevo)
            Me.columnTipo = New Global.System.Data.DataColumn("Tipo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo)
            Me.columnINPS = New Global.System.Data.DataColumn("INPS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINPS)
            Me.columnIRPE = New Global.System.Data.DataColumn("IRPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIRPE)
            Me.columnTFRA = New Global.System.Data.DataColumn("TFRA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTFRA)
            Me.columnD201 = New Global.System.Data.DataColumn("D201", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD201)
            Me.columnD202 = New Global.System.Data.DataColumn("D202", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD202)
            Me.columnD203 = New Global.System.Data.DataColumn("D203", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD203)
            Me.columnD204 = New Global.System.Data.DataColumn("D204", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD204)
            Me.columnD205 = New Global.System.Data.DataColumn("D205", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD205)
            Me.columnD206 = New Global.System.Data.DataColumn("D206", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD206)
            Me.columnD207 = New Global.System.Data.DataColumn("D207", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD207)
            Me.columnD208 = New Global.System.Data.DataColumn("D208", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD208)
            Me.columnD209 = New Global.System.Data.DataColumn("D209", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD209)
            Me.columnD210 = New Global.System.Data.DataColumn("D210", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD210)
            Me.columnQual = New Global.System.Data.DataColumn("Qual", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQual)
            Me.columnInib = New Global.System.Data.DataColumn("Inib", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInib)
            Me.columnStdc = New Global.System.Data.DataColumn("Stdc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStdc)
            Me.columnProt = New Global.System.Data.DataColumn("Prot", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProt)
            Me.columnSTCe = New Global.System.Data.DataColumn("STCe", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTCe)
            Me.columnSTBo = New Global.System.Data.DataColumn("STBo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTBo)
            Me.columnModificata = New Global.System.Data.DataColumn("Modificata", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModificata)
            Me.columnUtente = New Global.System.Data.DataColumn("Utente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtente)
            Me.columnT_Modifica = New Global.System.Data.DataColumn("T_Modifica", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Modifica)
            Me.columnOrigine = New Global.System.Data.DataColumn("Origine", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrigine)
            Me.columnProtezione = New Global.System.Data.DataColumn("Protezione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProtezione)
            Me.columnAnnotazioni = New Global.System.Data.DataColumn("Annotazioni", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnnotazioni)
            Me.columnMaxRighe = New Global.System.Data.DataColumn("MaxRighe", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxRighe)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodErogante, Me.columnCovo}, true))
            Me.columnCodErogante.AllowDBNull = false
            Me.columnCovo.AllowDBNull = false
            Me.columnDevo.MaxLength = 25
            Me.columnTipo.MaxLength = 1
            Me.columnINPS.MaxLength = 1
            Me.columnIRPE.MaxLength = 1
            Me.columnTFRA.MaxLength = 1
            Me.columnD201.MaxLength = 1
            Me.columnD202.MaxLength = 1
            Me.columnD203.MaxLength = 1
            Me.columnD204.MaxLength = 1
            Me.columnD205.MaxLength = 1
            Me.columnD206.MaxLength = 1
            Me.columnD207.MaxLength = 1
            Me.columnD208.MaxLength = 1
            Me.columnD209.MaxLength = 1
            Me.columnD210.MaxLength = 1
            Me.columnUtente.MaxLength = 25
            Me.columnProtezione.MaxLength = 255
            Me.columnAnnotazioni.MaxLength = 1000
            Me.columnMaxRighe.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewZ_SCaTeRow() As Z_SCaTeRow
            Return CType(Me.NewRow,Z_SCaTeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_SCaTeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_SCaTeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Z_SCaTeRowChanged(Me, New Z_SCaTeRowChangeEvent(CType(e.Row,Z_SCaTeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Z_SCaTeRowChanging(Me, New Z_SCaTeRowChangeEvent(CType(e.Row,Z_SCaTeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Z_SCaTeRowDeleted(Me, New Z_SCaTeRowChangeEvent(CType(e.Row,Z_SCaTeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Z_SCaTeRowDeleting(Me, New Z_SCaTeRowChangeEvent(CType(e.Row,Z_SCaTeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveZ_SCaTeRow(ByVal row As Z_SCaTeRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
