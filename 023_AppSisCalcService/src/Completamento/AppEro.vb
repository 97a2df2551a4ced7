' Completes the typed DataSet AppEro: the members that its designer pieces and the program call and that no piece
' holds (no .xsd exists), in the shape of the generated code, from the columns the pieces, adapters and SQL name.
Option Strict Off
Option Explicit On

Partial Public Class AppEro

    Partial Public Class vw_OrdinamentoElaboratiDataTable

        ''' <summary>
        ''' Fills in the typed AppEro DataSet table by table: column accessor properties, InitClass
        ''' to create columns and InitVars to re-point the column fields at columns that already
        ''' exist, NewRowFromBuilder and GetRowType overrides so NewRow yields the typed row, typed
        ''' row properties with IsXNull/SetXNull pairs, and an EventArgs class and delegate per row
        ''' type. Every row accessor goes through the table reference the row caches when it is
        ''' built, then through that table's XColumn property, so a column field left Nothing breaks
        ''' every accessor of that column. Typed getters convert with CType, and CType throws on
        ''' DBNull, so the IsXNull check must come first. The copy constructors take naming and
        ''' capacity settings from a table that already sits in a DataSet.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnNuri = MyBase.Columns("Nuri")
            Me.columnNDP1 = MyBase.Columns("NDP1")
            Me.columnNDP2 = MyBase.Columns("NDP2")
            Me.columnNDP3 = MyBase.Columns("NDP3")
            Me.columnDett = MyBase.Columns("Dett")
            Me.columnCres = MyBase.Columns("Cres")
            Me.columnLiv1 = MyBase.Columns("Liv1")
            Me.columnLiv2 = MyBase.Columns("Liv2")
            Me.columnLiv3 = MyBase.Columns("Liv3")
        End Sub

        ''' <summary>
        ''' Creates the ten columns of this view in a fixed order, so CodErogante gets ordinal 0 and
        ''' Liv3 ordinal 9, and stores each new column in its field while adding it. A table built
        ''' this way therefore has its fields set without a later InitVars pass. Every column is
        ''' mapped as an XML element, so WriteXml emits one element per cell rather than an
        ''' attribute.
        ''' </summary>
        Private Sub InitClass()
            ' CodErogante stores Integer. A value that cannot convert, such as the text "abc",
            ' makes the cell assignment throw instead of storing anything.
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            ' Nuri and the other Short columns hold -32768 to 32767. Storing 40000 fails on
            ' conversion rather than wrapping to a negative number, so wider values from the
            ' database would not fit here.
            Me.columnNuri = New Global.System.Data.DataColumn("Nuri", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNuri)
            ' NDP1 to NDP3 share Nuri's Short type. Changing one of these types here also changes
            ' the CType conversions that callers need when they read the cells.
            Me.columnNDP1 = New Global.System.Data.DataColumn("NDP1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDP1)
            Me.columnNDP2 = New Global.System.Data.DataColumn("NDP2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDP2)
            Me.columnNDP3 = New Global.System.Data.DataColumn("NDP3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDP3)
            ' Dett and Cres take text. No MaxLength is set on them here, so the DataTable itself
            ' puts no limit on how long a stored string can be.
            Me.columnDett = New Global.System.Data.DataColumn("Dett", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDett)
            Me.columnCres = New Global.System.Data.DataColumn("Cres", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCres)
            ' Liv1 to Liv3 close the column list. Their positions 7 to 9 are what code that reads
            ' the columns by ordinal rather than by name relies on.
            Me.columnLiv1 = New Global.System.Data.DataColumn("Liv1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLiv1)
            Me.columnLiv2 = New Global.System.Data.DataColumn("Liv2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLiv2)
            Me.columnLiv3 = New Global.System.Data.DataColumn("Liv3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLiv3)
        End Sub

        ''' <summary>
        ''' DataTable.NewRow and the adapter's Fill both build rows through this override. Every row
        ''' of this table is therefore a vw_OrdinamentoElaboratiRow, and casting one to that type
        ''' succeeds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_OrdinamentoElaboratiRow(builder)
        End Function

        ''' <summary>
        ''' Reports vw_OrdinamentoElaboratiRow as this table's row type. It must name the same class
        ''' that NewRowFromBuilder creates, or the base table's view of its rows and the rows it
        ''' holds would disagree.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_OrdinamentoElaboratiRow)
        End Function
    End Class

    Partial Public Class vw_OrdinamentoElaboratiRow

        ''' <summary>
        ''' True when the CodErogante cell holds DBNull, which is what Fill stores for a SQL NULL.
        ''' Call it before converting the cell to Integer, because converting DBNull to Integer
        ''' throws.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tablevw_OrdinamentoElaborati.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in CodErogante. This counts as an ordinary edit, so the row state and
        ''' change events follow the usual DataRow rules, and a column with AllowDBNull set to False
        ''' rejects the value with an exception.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tablevw_OrdinamentoElaborati.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for this view's row change events. The e argument carries the row that
    ''' changed and the DataRowAction that changed it.
    ''' </summary>
    Public Delegate Sub vw_OrdinamentoElaboratiRowChangeEventHandler(ByVal sender As Object, ByVal e As vw_OrdinamentoElaboratiRowChangeEvent)

    ''' <summary>
    ''' Carries one affected row and its DataRowAction to handlers. Both are fixed in the
    ''' constructor and exposed read-only, so a handler can read them but cannot swap them for
    ''' others.
    ''' </summary>
    Public Class vw_OrdinamentoElaboratiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As vw_OrdinamentoElaboratiRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both arguments as given, with no checks, so a row passed as Nothing comes back as
        ''' Nothing from Row.
        ''' </summary>
        Public Sub New(ByVal row As vw_OrdinamentoElaboratiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Typed as vw_OrdinamentoElaboratiRow, so a handler can read Nuri or Liv1 straight away
        ''' without casting from DataRow.
        ''' </summary>
        Public ReadOnly Property Row() As vw_OrdinamentoElaboratiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' A DataRowAction such as Add, Change or Delete, which lets one handler tell an inserted
        ''' row from an edited or removed one.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_TabFilialiDataTable

        ''' <summary>
        ''' Builds a stand-alone Z_TabFiliali table. BeginInit and EndInit bracket InitClass so that
        ''' the column setup runs as one initialization step before the table is used.
        ''' </summary>
        Public Sub New()
            Me.TableName = "Z_TabFiliali"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Takes its settings from an existing DataTable. It copies the name, the schema options
        ''' and the capacity, but not the columns or the rows, which are set up separately.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            ' table.DataSet must not be Nothing, or this comparison throws. A setting is copied
            ' only when the source table differs from its DataSet, for example CaseSensitive True
            ' inside a DataSet set to False; equal values are left alone so this table keeps
            ' following the DataSet.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their names. A source table in it-IT inside an en-US DataSet
            ' passes it-IT on, while two en-US values leave this table's Locale untouched.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' The namespace is copied on the same rule. A table whose namespace matches its
            ' DataSet's takes nothing, which avoids pinning a value that would otherwise follow
            ' the DataSet.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whether or not they differ. MinimumCapacity
            ' only pre-sizes the row store and does not limit how many rows the table can hold.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Returns the cached column field that Z_TabFilialiRow.IsCodEroganteNull and
        ''' SetCodEroganteNull index with. If no column was ever assigned to the field, it returns
        ''' Nothing and both of those methods fail.
        ''' </summary>
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property

        ''' <summary>
        ''' Reads the field directly and does no lookup by name, so calling it once per cell costs
        ''' nothing extra.
        ''' </summary>
        Public ReadOnly Property CodiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodice
            End Get
        End Property

        ''' <summary>
        ''' Used by IsRagsNull and SetRagsNull below. Returning the cached field spares a by-name
        ''' search of Columns on each access.
        ''' </summary>
        Public ReadOnly Property RagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRags
            End Get
        End Property

        ''' <summary>
        ''' Indi, Coap, Comu and Prov each feed one Is/Set null pair in Z_TabFilialiRow through
        ''' these getters, in the order they are declared here.
        ''' </summary>
        Public ReadOnly Property IndiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndi
            End Get
        End Property

        Public ReadOnly Property CoapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoap
            End Get
        End Property

        Public ReadOnly Property ComuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComu
            End Get
        End Property

        Public ReadOnly Property ProvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProv
            End Get
        End Property

        ''' <summary>
        ''' Main through Dmqi follow the same one-field-per-getter pattern. A renamed database
        ''' column needs its field, getter and row pair changed together.
        ''' </summary>
        Public ReadOnly Property MainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMain
            End Get
        End Property

        Public ReadOnly Property SeinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSein
            End Get
        End Property

        Public ReadOnly Property TiatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTiat
            End Get
        End Property

        Public ReadOnly Property CsapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsap
            End Get
        End Property

        Public ReadOnly Property FilaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFila
            End Get
        End Property

        Public ReadOnly Property DmqiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDmqi
            End Get
        End Property

        Public ReadOnly Property CoisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCois
            End Get
        End Property

        ''' <summary>
        ''' Csc1 keeps its digit in the name. The matching row methods are IsCsc1Null and
        ''' SetCsc1Null, with no separator added.
        ''' </summary>
        Public ReadOnly Property Csc1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsc1
            End Get
        End Property

        Public ReadOnly Property CoauColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoau
            End Get
        End Property

        Public ReadOnly Property CCinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCin
            End Get
        End Property

        Public ReadOnly Property SiasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSias
            End Get
        End Property

        ''' <summary>
        ''' Mail also exists on G_AnaErog, but as a different DataColumn object. A column of one
        ''' table cannot index a row of another: passing this column to a G_AnaErogRow throws
        ''' ArgumentException, even though the names match.
        ''' </summary>
        Public ReadOnly Property MailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMail
            End Get
        End Property

        ''' <summary>
        ''' Vota and Gein sit between Mail and Maen. They are reachable only through these getters
        ''' or through DataRow indexing by name.
        ''' </summary>
        Public ReadOnly Property VotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVota
            End Get
        End Property

        Public ReadOnly Property GeinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGein
            End Get
        End Property

        Public ReadOnly Property MaenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaen
            End Get
        End Property

        Public ReadOnly Property CaimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaim
            End Get
        End Property

        Public ReadOnly Property CsenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsen
            End Get
        End Property

        Public ReadOnly Property InpdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInpd
            End Get
        End Property

        ''' <summary>
        ''' Cofr and the lr-suffixed columns from Cclr to Prlr also appear on G_AnaErogDataTable.
        ''' Each table keeps its own column objects, so copying a value across means reading from
        ''' one row and writing to the other by name.
        ''' </summary>
        Public ReadOnly Property CofrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCofr
            End Get
        End Property

        ''' <summary>
        ''' Cclr begins the run of lr-suffixed getters, Cclr, Colr, Nolr, Selr, Dnlr, Cnlr, Pnlr,
        ''' Inlr, Crlr, Cplr and Prlr, each returning its own field.
        ''' </summary>
        Public ReadOnly Property CclrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCclr
            End Get
        End Property

        Public ReadOnly Property ColrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColr
            End Get
        End Property

        Public ReadOnly Property NolrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNolr
            End Get
        End Property

        Public ReadOnly Property SelrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelr
            End Get
        End Property

        Public ReadOnly Property DnlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDnlr
            End Get
        End Property

        Public ReadOnly Property CnlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCnlr
            End Get
        End Property

        Public ReadOnly Property PnlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPnlr
            End Get
        End Property

        Public ReadOnly Property InlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInlr
            End Get
        End Property

        Public ReadOnly Property CrlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCrlr
            End Get
        End Property

        Public ReadOnly Property CplrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCplr
            End Get
        End Property

        ''' <summary>
        ''' Prlr is the last getter declared on this table. The row class below also reaches
        ''' TelrColumn, bollColumn and the s-numbered columns through the same table reference.
        ''' </summary>
        Public ReadOnly Property PrlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrlr
            End Get
        End Property
    End Class

    Partial Public Class Z_TabFilialiRow

        ''' <summary>
        ''' True when CodErogante holds DBNull. It reads through tableZ_TabFiliali, the typed table
        ''' that the row caches when it is constructed, so it costs no cast on each call.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull through the row indexer. Inside BeginEdit the change stays proposed until
        ''' EndEdit; otherwise it applies at once and marks an unchanged row as Modified.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_TabFiliali.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checks Rags for DBNull before any conversion is attempted, so that a text conversion of
        ''' a null cell does not throw.
        ''' </summary>
        Public Function IsRagsNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.RagsColumn)
        End Function

        ''' <summary>
        ''' Clears Rags. The value DBNull is used rather than Nothing because IsRagsNull tests for
        ''' DBNull.
        ''' </summary>
        Public Sub SetRagsNull()
            Me(Me.tableZ_TabFiliali.RagsColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The Indi, Coap, Comu and Prov pairs from here to SetProvNull each test or clear one
        ''' cell. None of them reads or touches any other column.
        ''' </summary>
        Public Function IsIndiNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.IndiColumn)
        End Function

        Public Sub SetIndiNull()
            Me(Me.tableZ_TabFiliali.IndiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCoapNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CoapColumn)
        End Function

        Public Sub SetCoapNull()
            Me(Me.tableZ_TabFiliali.CoapColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsComuNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.ComuColumn)
        End Function

        Public Sub SetComuNull()
            Me(Me.tableZ_TabFiliali.ComuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsProvNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.ProvColumn)
        End Function

        Public Sub SetProvNull()
            Me(Me.tableZ_TabFiliali.ProvColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Main and Sein follow. Callers that need a typed value test these first and then index
        ''' the row themselves, since this class shows no typed getter for them.
        ''' </summary>
        Public Function IsMainNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.MainColumn)
        End Function

        Public Sub SetMainNull()
            Me(Me.tableZ_TabFiliali.MainColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSeinNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.SeinColumn)
        End Function

        Public Sub SetSeinNull()
            Me(Me.tableZ_TabFiliali.SeinColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tiat, Csap and Fila pairs. A row where the Is method returns False still may hold an
        ''' empty string, which counts as non-null.
        ''' </summary>
        Public Function IsTiatNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.TiatColumn)
        End Function

        Public Sub SetTiatNull()
            Me(Me.tableZ_TabFiliali.TiatColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCsapNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CsapColumn)
        End Function

        Public Sub SetCsapNull()
            Me(Me.tableZ_TabFiliali.CsapColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFilaNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.FilaColumn)
        End Function

        Public Sub SetFilaNull()
            Me(Me.tableZ_TabFiliali.FilaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' IsDmqiNull reports only DBNull. A zero or an empty value in Dmqi returns False.
        ''' </summary>
        Public Function IsDmqiNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.DmqiColumn)
        End Function

        Public Sub SetDmqiNull()
            Me(Me.tableZ_TabFiliali.DmqiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCoisNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CoisColumn)
        End Function

        Public Sub SetCoisNull()
            Me(Me.tableZ_TabFiliali.CoisColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Csc1's pair keeps the digit from the column name.
        ''' </summary>
        Public Function IsCsc1Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.Csc1Column)
        End Function

        Public Sub SetCsc1Null()
            Me(Me.tableZ_TabFiliali.Csc1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCoauNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CoauColumn)
        End Function

        Public Sub SetCoauNull()
            Me(Me.tableZ_TabFiliali.CoauColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Mail's pair tests this table's Mail column, not G_AnaErog's, even when both rows
        ''' describe related data.
        ''' </summary>
        Public Function IsMailNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.MailColumn)
        End Function

        Public Sub SetMailNull()
            Me(Me.tableZ_TabFiliali.MailColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMaenNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.MaenColumn)
        End Function

        Public Sub SetMaenNull()
            Me(Me.tableZ_TabFiliali.MaenColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Caim, Csen, Inpd and Cofr pairs. The Set methods change the row state just as an
        ''' ordinary assignment to the cell does.
        ''' </summary>
        Public Function IsCaimNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CaimColumn)
        End Function

        Public Sub SetCaimNull()
            Me(Me.tableZ_TabFiliali.CaimColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCsenNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CsenColumn)
        End Function

        Public Sub SetCsenNull()
            Me(Me.tableZ_TabFiliali.CsenColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInpdNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.InpdColumn)
        End Function

        Public Sub SetInpdNull()
            Me(Me.tableZ_TabFiliali.InpdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCofrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CofrColumn)
        End Function

        Public Sub SetCofrNull()
            Me(Me.tableZ_TabFiliali.CofrColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The lr-suffixed pairs from Cclr to Prlr mirror the getters above one for one. Each Set
        ''' writes DBNull into a single column only.
        ''' </summary>
        Public Function IsCclrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CclrColumn)
        End Function

        Public Sub SetCclrNull()
            Me(Me.tableZ_TabFiliali.CclrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsColrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.ColrColumn)
        End Function

        Public Sub SetColrNull()
            Me(Me.tableZ_TabFiliali.ColrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNolrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.NolrColumn)
        End Function

        Public Sub SetNolrNull()
            Me(Me.tableZ_TabFiliali.NolrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.SelrColumn)
        End Function

        Public Sub SetSelrNull()
            Me(Me.tableZ_TabFiliali.SelrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDnlrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.DnlrColumn)
        End Function

        Public Sub SetDnlrNull()
            Me(Me.tableZ_TabFiliali.DnlrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCnlrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CnlrColumn)
        End Function

        Public Sub SetCnlrNull()
            Me(Me.tableZ_TabFiliali.CnlrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPnlrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.PnlrColumn)
        End Function

        Public Sub SetPnlrNull()
            Me(Me.tableZ_TabFiliali.PnlrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInlrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.InlrColumn)
        End Function

        Public Sub SetInlrNull()
            Me(Me.tableZ_TabFiliali.InlrColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Crlr, Cplr and Prlr pairs continue the lr run. A row with all eleven lr cells null still
        ''' counts as a live row; only its values are empty.
        ''' </summary>
        Public Function IsCrlrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CrlrColumn)
        End Function

        Public Sub SetCrlrNull()
            Me(Me.tableZ_TabFiliali.CrlrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCplrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CplrColumn)
        End Function

        Public Sub SetCplrNull()
            Me(Me.tableZ_TabFiliali.CplrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPrlrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.PrlrColumn)
        End Function

        Public Sub SetPrlrNull()
            Me(Me.tableZ_TabFiliali.PrlrColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' IsTelrNull reaches TelrColumn through tableZ_TabFiliali. It resolves only if that table
        ''' exposes a TelrColumn property returning a bound column.
        ''' </summary>
        Public Function IsTelrNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.TelrColumn)
        End Function

        Public Sub SetTelrNull()
            Me(Me.tableZ_TabFiliali.TelrColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The lower-case boll pair is distinct from G_AnaErog's Boll pair. Each row type calls its
        ''' own table's column, and the spelling must match that table's property.
        ''' </summary>
        Public Function IsbollNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.bollColumn)
        End Function

        Public Sub SetbollNull()
            Me(Me.tableZ_TabFiliali.bollColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The s40 and s48 to s50 pairs test and clear the s-numbered cells. A null in s40 says
        ''' nothing about s48.
        ''' </summary>
        Public Function Iss40Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s40Column)
        End Function

        Public Sub Sets40Null()
            Me(Me.tableZ_TabFiliali.s40Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss48Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s48Column)
        End Function

        Public Sub Sets48Null()
            Me(Me.tableZ_TabFiliali.s48Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss49Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s49Column)
        End Function

        Public Sub Sets49Null()
            Me(Me.tableZ_TabFiliali.s49Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss50Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s50Column)
        End Function

        Public Sub Sets50Null()
            Me(Me.tableZ_TabFiliali.s50Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' IsVadfNull closes the untyped pairs. From Cods on, this row also has typed String
        ''' properties.
        ''' </summary>
        Public Function IsVadfNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.VadfColumn)
        End Function

        Public Sub SetVadfNull()
            Me(Me.tableZ_TabFiliali.VadfColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Typed view of the Cods cell. Reading it when the cell is DBNull throws, because CType
        ''' cannot turn DBNull into a String, so call IsCodsNull first.
        ''' </summary>
        Public Property Cods() As String
            Get
                ' CType turns the stored object into a String. For a cell already holding text
                ' this only changes the static type.
                Return CType(Me(Me.tableZ_TabFiliali.CodsColumn), String)
            End Get
            Set
                ' Writes the value through the row indexer. The usual DataRow rules then apply: an
                ' unchanged row becomes Modified and change events fire.
                Me(Me.tableZ_TabFiliali.CodsColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The safe test to run before reading Cods. It returns True for DBNull and False for any
        ''' stored string, including the empty one.
        ''' </summary>
        Public Function IsCodsNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.CodsColumn)
        End Function

        ''' <summary>
        ''' Clears Cods. After this call, reading Cods throws until a string is written back.
        ''' </summary>
        Public Sub SetCodsNull()
            Me(Me.tableZ_TabFiliali.CodsColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Chac works like Cods: the getter converts with CType, and a DBNull cell makes the read
        ''' throw.
        ''' </summary>
        Public Property Chac() As String
            Get
                Return CType(Me(Me.tableZ_TabFiliali.ChacColumn), String)
            End Get
            Set
                Me(Me.tableZ_TabFiliali.ChacColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guard for Chac. For example, a row filled from a NULL column returns True here, and
        ''' reading Chac on that row would throw.
        ''' </summary>
        Public Function IsChacNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.ChacColumn)
        End Function

        Public Sub SetChacNull()
            Me(Me.tableZ_TabFiliali.ChacColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Chpe has the same get, set and null-pair contract as Cods and Chac.
        ''' </summary>
        Public Property Chpe() As String
            Get
                Return CType(Me(Me.tableZ_TabFiliali.ChpeColumn), String)
            End Get
            Set
                Me(Me.tableZ_TabFiliali.ChpeColumn) = value
            End Set
        End Property

        Public Function IsChpeNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.ChpeColumn)
        End Function

        Public Sub SetChpeNull()
            Me(Me.tableZ_TabFiliali.ChpeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s58 to s65 are typed String properties with matching null pairs. For each one, test with
        ''' Iss58Null and the like before reading, since a DBNull cell makes the getter throw.
        ''' </summary>
        Public Property s58() As String
            Get
                Return CType(Me(Me.tableZ_TabFiliali.s58Column), String)
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s58Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Tests s58 for DBNull. Note the lower-case s in the generated name: Iss58Null, not
        ''' IsS58Null.
        ''' </summary>
        Public Function Iss58Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s58Column)
        End Function

        Public Sub Sets58Null()
            Me(Me.tableZ_TabFiliali.s58Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s59 follows the s58 contract: the getter throws on a DBNull cell, and the setter assigns
        ''' through the indexer.
        ''' </summary>
        Public Property s59() As String
            Get
                Return CType(Me(Me.tableZ_TabFiliali.s59Column), String)
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s59Column) = value
            End Set
        End Property

        Public Function Iss59Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s59Column)
        End Function

        Public Sub Sets59Null()
            Me(Me.tableZ_TabFiliali.s59Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s60 works like s58 and s59. Writing Nothing here assigns a null reference to the cell,
        ''' which is a different value from DBNull.
        ''' </summary>
        Public Property s60() As String
            Get
                Return CType(Me(Me.tableZ_TabFiliali.s60Column), String)
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s60Column) = value
            End Set
        End Property

        Public Function Iss60Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s60Column)
        End Function

        Public Sub Sets60Null()
            Me(Me.tableZ_TabFiliali.s60Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s61 property. An empty string read back from it means the cell held an empty string,
        ''' never a null.
        ''' </summary>
        Public Property s61() As String
            Get
                Return CType(Me(Me.tableZ_TabFiliali.s61Column), String)
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s61Column) = value
            End Set
        End Property

        Public Function Iss61Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s61Column)
        End Function

        Public Sub Sets61Null()
            Me(Me.tableZ_TabFiliali.s61Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s62 property, backed by s62Column of this table.
        ''' </summary>
        Public Property s62() As String
            Get
                Return CType(Me(Me.tableZ_TabFiliali.s62Column), String)
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s62Column) = value
            End Set
        End Property

        Public Function Iss62Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s62Column)
        End Function

        Public Sub Sets62Null()
            Me(Me.tableZ_TabFiliali.s62Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s63 property. The setter raises the row's change events through the DataRow indexer.
        ''' </summary>
        Public Property s63() As String
            Get
                Return CType(Me(Me.tableZ_TabFiliali.s63Column), String)
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s63Column) = value
            End Set
        End Property

        Public Function Iss63Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s63Column)
        End Function

        Public Sub Sets63Null()
            Me(Me.tableZ_TabFiliali.s63Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s64 property. Pair it with Iss64Null to avoid the DBNull conversion exception.
        ''' </summary>
        Public Property s64() As String
            Get
                Return CType(Me(Me.tableZ_TabFiliali.s64Column), String)
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s64Column) = value
            End Set
        End Property

        Public Function Iss64Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s64Column)
        End Function

        Public Sub Sets64Null()
            Me(Me.tableZ_TabFiliali.s64Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s65 property, the last typed property on this row.
        ''' </summary>
        Public Property s65() As String
            Get
                Return CType(Me(Me.tableZ_TabFiliali.s65Column), String)
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s65Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Iss65Null closes the s-numbered guards.
        ''' </summary>
        Public Function Iss65Null() As Boolean
            Return Me.IsNull(Me.tableZ_TabFiliali.s65Column)
        End Function

        ''' <summary>
        ''' Clears s65. After this call, the s65 getter throws until a value is written back.
        ''' </summary>
        Public Sub Sets65Null()
            Me(Me.tableZ_TabFiliali.s65Column) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_TabFiliali row change events, matching the e As
    ''' Z_TabFilialiRowChangeEvent argument.
    ''' </summary>
    Public Delegate Sub Z_TabFilialiRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_TabFilialiRowChangeEvent)

    ''' <summary>
    ''' Wraps one Z_TabFilialiRow and the DataRowAction applied to it, so handlers get the typed row
    ''' without casting from DataRow.
    ''' </summary>
    Public Class Z_TabFilialiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_TabFilialiRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both values as passed. Nothing is copied, so Row is the same object as the row in
        ''' the table, and edits made through it change the table.
        ''' </summary>
        Public Sub New(ByVal row As Z_TabFilialiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the exact row instance that was passed in.
        ''' </summary>
        Public ReadOnly Property Row() As Z_TabFilialiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Read-only action; for example, Delete tells a handler that the row is leaving the table.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_TabMansioniRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, set once in the constructor. Every accessor indexes
        ''' through it to avoid a cast on each call.
        ''' </summary>
        Private tableZ_TabMansioni As Z_TabMansioniDataTable

        ''' <summary>
        ''' Called by the table's row builder and not by user code, since it is Friend and needs a
        ''' DataRowBuilder. It then caches Me.Table as the typed table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' This cast throws if the row was built for any table other than a
            ' Z_TabMansioniDataTable. That holds because NewRowFromBuilder in that table is what
            ' creates these rows.
            Me.tableZ_TabMansioni = CType(Me.Table, Z_TabMansioniDataTable)
        End Sub

        ''' <summary>
        ''' Typed CodErogante. Reading it converts with CType to Integer, so a DBNull cell throws;
        ''' call IsCodEroganteNull first.
        ''' </summary>
        Public Property CodErogante() As Integer
            Get
                ' For example, a cell holding 12 returns 12, and a cell holding DBNull throws
                ' InvalidCastException.
                Return CType(Me(Me.tableZ_TabMansioni.CodEroganteColumn), Integer)
            End Get
            Set
                ' Assigns through the indexer, and the DataColumn converts the value to its own
                ' type.
                Me(Me.tableZ_TabMansioni.CodEroganteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True when CodErogante is DBNull. It is the only safe test before reading CodErogante.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabMansioni.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante to DBNull, after which the CodErogante getter throws until an Integer
        ''' is written back.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_TabMansioni.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' IDMans has a typed getter and setter but no null pair here, so a DBNull cell can only be
        ''' tested through DataRow.IsNull with IDMansColumn.
        ''' </summary>
        Public Property IDMans() As Integer
            Get
                Return CType(Me(Me.tableZ_TabMansioni.IDMansColumn), Integer)
            End Get
            Set
                Me(Me.tableZ_TabMansioni.IDMansColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DeMa as text. A DBNull cell makes the CType conversion throw.
        ''' </summary>
        Public Property DeMa() As String
            Get
                Return CType(Me(Me.tableZ_TabMansioni.DeMaColumn), String)
            End Get
            Set
                Me(Me.tableZ_TabMansioni.DeMaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' CodEnpals as text, read and written through CodEnpalsColumn.
        ''' </summary>
        Public Property CodEnpals() As String
            Get
                Return CType(Me(Me.tableZ_TabMansioni.CodEnpalsColumn), String)
            End Get
            Set
                Me(Me.tableZ_TabMansioni.CodEnpalsColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Livello is typed String here, so numeric-looking levels such as "3" come back as text
        ''' and compare as strings: "10" sorts before "9".
        ''' </summary>
        Public Property Livello() As String
            Get
                Return CType(Me(Me.tableZ_TabMansioni.LivelloColumn), String)
            End Get
            Set
                Me(Me.tableZ_TabMansioni.LivelloColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Minimo as Single, which keeps about seven significant digits. A value such as 1234.567
        ''' survives, but 12345.678 may round in its last digit.
        ''' </summary>
        Public Property Minimo() As Single
            Get
                ' CType to Single works for any numeric cell. A DBNull cell or non-numeric text
                ' throws.
                Return CType(Me(Me.tableZ_TabMansioni.MinimoColumn), Single)
            End Get
            Set
                Me(Me.tableZ_TabMansioni.MinimoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' CodCont as text, with the same contract as the other String properties.
        ''' </summary>
        Public Property CodCont() As String
            Get
                Return CType(Me(Me.tableZ_TabMansioni.CodContColumn), String)
            End Get
            Set
                Me(Me.tableZ_TabMansioni.CodContColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DescENPALS as text. Its capitalization differs from CodEnpals, and both spellings must
        ''' match the columns of the table.
        ''' </summary>
        Public Property DescENPALS() As String
            Get
                Return CType(Me(Me.tableZ_TabMansioni.DescENPALSColumn), String)
            End Get
            Set
                Me(Me.tableZ_TabMansioni.DescENPALSColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Categoria as text, the last typed property of this row.
        ''' </summary>
        Public Property Categoria() As String
            Get
                Return CType(Me(Me.tableZ_TabMansioni.CategoriaColumn), String)
            End Get
            Set
                Me(Me.tableZ_TabMansioni.CategoriaColumn) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for Z_TabMansioni row change events.
    ''' </summary>
    Public Delegate Sub Z_TabMansioniRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_TabMansioniRowChangeEvent)

    ''' <summary>
    ''' Passes a Z_TabMansioniRow and its action to handlers, so they can read typed properties such
    ''' as Minimo directly.
    ''' </summary>
    Public Class Z_TabMansioniRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_TabMansioniRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Keeps the references it is given, with no copy or validation.
        ''' </summary>
        Public Sub New(ByVal row As Z_TabMansioniRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_TabMansioniRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_CampiDPRow

        ''' <summary>
        ''' Tests Z_CampiDP's CodErogante for DBNull through the row's cached table, tableZ_CampiDP.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_CampiDP.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante on this row only. Other rows with the same code are untouched.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_CampiDP.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_CampiDP row change events.
    ''' </summary>
    Public Delegate Sub Z_CampiDPRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_CampiDPRowChangeEvent)

    ''' <summary>
    ''' Carries a Z_CampiDPRow and its DataRowAction, both read-only after construction.
    ''' </summary>
    Public Class Z_CampiDPRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_CampiDPRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and the action as given.
        ''' </summary>
        Public Sub New(ByVal row As Z_CampiDPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_CampiDPRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_VarDPRow

        ''' <summary>
        ''' Tests Z_VarDP's CodErogante for DBNull.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_VarDP.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante to DBNull through the table's column property.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_VarDP.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' CodDipendente is the second key-like column that these rows expose a null pair for. Test
        ''' it before converting the cell to a number.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableZ_VarDP.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Clears CodDipendente. The row stays in the table with only that cell emptied.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableZ_VarDP.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_VarDP row change events.
    ''' </summary>
    Public Delegate Sub Z_VarDPRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_VarDPRowChangeEvent)

    ''' <summary>
    ''' Event data for one Z_VarDPRow and the action applied to it.
    ''' </summary>
    Public Class Z_VarDPRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_VarDPRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Assigns the two fields once; there are no setters afterwards.
        ''' </summary>
        Public Sub New(ByVal row As Z_VarDPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_VarDPRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_NumDP_ElaDataTable

        ''' <summary>
        ''' Copy constructor for Z_NumDP_Ela. It needs table.DataSet to be non-Nothing, and it
        ''' copies CaseSensitive, Locale and Namespace only where the source table departs from its
        ''' DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            ' For example, a source table with CaseSensitive True in a DataSet set to False makes
            ' this table case-sensitive, while equal values leave this table's own default in
            ' place.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity carry over unconditionally. Columns are not copied here,
            ' which is why InitVars exists to bind the fields afterwards.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Returns the column that InitClass or InitVars stored in the field. It returns Nothing
        ''' until one of them has run.
        ''' </summary>
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property

        Public ReadOnly Property CodDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDipendente
            End Get
        End Property

        Public ReadOnly Property CodDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDP
            End Get
        End Property

        ''' <summary>
        ''' ValoreDP is the Decimal column. Decimal keeps 28 to 29 significant digits exactly, so
        ''' 0.1 plus 0.2 gives 0.3 with no binary rounding.
        ''' </summary>
        Public ReadOnly Property ValoreDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoreDP
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count under a typed name. Browsable(False) keeps it out of designer property grids.
        ''' An empty table returns 0.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Typed indexer: Item(0) is the first row as Z_NumDP_ElaRow. With three rows, Item(2) is
        ''' the last and Item(3) throws from Rows. The cast holds because NewRowFromBuilder builds
        ''' every row.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Z_NumDP_ElaRow
            Get
                Return CType(Me.Rows(index), Z_NumDP_ElaRow)
            End Get
        End Property

        ''' <summary>
        ''' Points each field at the existing column of the same name in Columns, for tables whose
        ''' columns were created elsewhere, such as by the copy constructor's caller. A name not
        ''' present leaves its field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnCodDipendente = MyBase.Columns("CodDipendente")
            Me.columnCodDP = MyBase.Columns("CodDP")
            Me.columnValoreDP = MyBase.Columns("ValoreDP")
        End Sub

        ''' <summary>
        ''' Creates the four columns in order, so CodErogante is ordinal 0 and ValoreDP ordinal 3.
        ''' The three code columns are Integer and ValoreDP is Decimal, each mapped as an XML
        ''' element.
        ''' </summary>
        Private Sub InitClass()
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            Me.columnCodDipendente = New Global.System.Data.DataColumn("CodDipendente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDipendente)
            Me.columnCodDP = New Global.System.Data.DataColumn("CodDP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDP)
            ' Storing 12.345 keeps 12.345 exactly. A value that cannot convert to Decimal, such as
            ' "n/a", throws on assignment.
            Me.columnValoreDP = New Global.System.Data.DataColumn("ValoreDP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoreDP)
        End Sub

        ''' <summary>
        ''' Makes NewRow and Fill produce Z_NumDP_ElaRow instances, which is what makes the cast in
        ''' Item safe.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_NumDP_ElaRow(builder)
        End Function

        ''' <summary>
        ''' Reports Z_NumDP_ElaRow as the row type. It must match the class that NewRowFromBuilder
        ''' returns.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_NumDP_ElaRow)
        End Function
    End Class

    Partial Public Class Z_NumDP_ElaRow

        ''' <summary>
        ''' Tests CodErogante for DBNull, using the Integer column created by InitClass above.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_NumDP_Ela.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante. A later Integer read of the cell throws until a value is written
        ''' again.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_NumDP_Ela.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests CodDipendente, the second Integer key-like column, for DBNull.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableZ_NumDP_Ela.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Clears CodDipendente to DBNull.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableZ_NumDP_Ela.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_NumDP_Ela row change events.
    ''' </summary>
    Public Delegate Sub Z_NumDP_ElaRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_NumDP_ElaRowChangeEvent)

    ''' <summary>
    ''' Event data pairing a Z_NumDP_ElaRow with its DataRowAction.
    ''' </summary>
    Public Class Z_NumDP_ElaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_NumDP_ElaRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Keeps the given row and action unchanged for the handlers.
        ''' </summary>
        Public Sub New(ByVal row As Z_NumDP_ElaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_NumDP_ElaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_TestiDP_ElaDataTable

        ''' <summary>
        ''' Builds a stand-alone Z_TestiDP_Ela table, running InitClass between BeginInit and
        ''' EndInit.
        ''' </summary>
        Public Sub New()
            Me.TableName = "Z_TestiDP_Ela"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copy constructor. It reads the DataSet of the source table, so the source must already
        ''' belong to a DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale is copied only when its name differs from the DataSet's. A source in de-DE
            ' under an it-IT DataSet passes de-DE on.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are taken as they are, with no comparison against the
            ' DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Field-backed getter for CodErogante, used by the row's IsCodEroganteNull and
        ''' SetCodEroganteNull.
        ''' </summary>
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property

        Public ReadOnly Property CodDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDipendente
            End Get
        End Property

        ''' <summary>
        ''' CodDP shares its column name with Z_NumDP_Ela's CodDP, but the two are separate column
        ''' objects, so each table's getter must be used with that table's rows.
        ''' </summary>
        Public ReadOnly Property CodDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDP
            End Get
        End Property

        ''' <summary>
        ''' ValoreDP of this table. Its type is whatever InitClass gives it here, independent of
        ''' Z_NumDP_Ela's Decimal column of the same name.
        ''' </summary>
        Public ReadOnly Property ValoreDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoreDP
            End Get
        End Property

        ''' <summary>
        ''' Number of rows. It is 0 for a freshly constructed table.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts Rows(index) to Z_TestiDP_ElaRow. An index of Count or higher throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Z_TestiDP_ElaRow
            Get
                Return CType(Me.Rows(index), Z_TestiDP_ElaRow)
            End Get
        End Property

        ''' <summary>
        ''' Declared with the typed handler so subscribers receive Z_TestiDP_ElaRowChangeEvent.
        ''' Handlers run only when something raises the event.
        ''' </summary>
        Public Event Z_TestiDP_ElaRowChanging As Z_TestiDP_ElaRowChangeEventHandler

        ''' <summary>
        ''' The after-change counterpart of Z_TestiDP_ElaRowChanging, with the same handler type.
        ''' </summary>
        Public Event Z_TestiDP_ElaRowChanged As Z_TestiDP_ElaRowChangeEventHandler
    End Class

    Partial Public Class Z_TestiDP_ElaRow

        ''' <summary>
        ''' Tests CodErogante for DBNull through tableZ_TestiDP_Ela.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TestiDP_Ela.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Sets CodErogante to DBNull.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_TestiDP_Ela.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests CodDipendente for DBNull.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TestiDP_Ela.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Sets CodDipendente to DBNull; the row's other cells keep their values.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableZ_TestiDP_Ela.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_TestiDP_Ela row change events, matching the two events declared on
    ''' the table.
    ''' </summary>
    Public Delegate Sub Z_TestiDP_ElaRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_TestiDP_ElaRowChangeEvent)

    ''' <summary>
    ''' Event data for a Z_TestiDP_ElaRow and the action applied to it.
    ''' </summary>
    Public Class Z_TestiDP_ElaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_TestiDP_ElaRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both arguments with no checks.
        ''' </summary>
        Public Sub New(ByVal row As Z_TestiDP_ElaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_TestiDP_ElaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_NumDP_PerRow

        ''' <summary>
        ''' Z_NumDP_Per's CodErogante null test, the same contract as on Z_NumDP_Ela, but against
        ''' this table's own column.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_NumDP_Per.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante on this row.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_NumDP_Per.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests CodDipendente for DBNull.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableZ_NumDP_Per.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Clears CodDipendente.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableZ_NumDP_Per.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_NumDP_Per row change events.
    ''' </summary>
    Public Delegate Sub Z_NumDP_PerRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_NumDP_PerRowChangeEvent)

    ''' <summary>
    ''' Carries one Z_NumDP_PerRow and its DataRowAction.
    ''' </summary>
    Public Class Z_NumDP_PerRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_NumDP_PerRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Records the row and the action exactly as received.
        ''' </summary>
        Public Sub New(ByVal row As Z_NumDP_PerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_NumDP_PerRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_TestiDP_PerRow

        ''' <summary>
        ''' Z_TestiDP_Per's CodErogante null test.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TestiDP_Per.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull into CodErogante.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_TestiDP_Per.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests CodDipendente for DBNull.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TestiDP_Per.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull into CodDipendente.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableZ_TestiDP_Per.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_TestiDP_Per row change events.
    ''' </summary>
    Public Delegate Sub Z_TestiDP_PerRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_TestiDP_PerRowChangeEvent)

    ''' <summary>
    ''' Event data for a Z_TestiDP_PerRow and its action.
    ''' </summary>
    Public Class Z_TestiDP_PerRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_TestiDP_PerRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Keeps both values for the read-only Row and Action properties.
        ''' </summary>
        Public Sub New(ByVal row As Z_TestiDP_PerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_TestiDP_PerRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_SCaRiRow

        ''' <summary>
        ''' Tests Z_SCaRi's CodErogante for DBNull.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaRi.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears Z_SCaRi's CodErogante. A column with AllowDBNull set to False rejects this with
        ''' an exception.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_SCaRi.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_SCaRi row change events.
    ''' </summary>
    Public Delegate Sub Z_SCaRiRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_SCaRiRowChangeEvent)

    ''' <summary>
    ''' Wraps a Z_SCaRiRow and the DataRowAction applied to it.
    ''' </summary>
    Public Class Z_SCaRiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_SCaRiRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the given row and action.
        ''' </summary>
        Public Sub New(ByVal row As Z_SCaRiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_SCaRiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_SCaTeRow

        ''' <summary>
        ''' Tests Z_SCaTe's CodErogante for DBNull.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante on this Z_SCaTe row.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_SCaTe.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Writes DBNull into IRPE. Code reading the cell afterwards must allow for DBNull, for
        ''' example with DataRow.IsNull and IRPEColumn.
        ''' </summary>
        Public Sub SetIRPENull()
            Me(Me.tableZ_SCaTe.IRPEColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests TFRA for DBNull.
        ''' </summary>
        Public Function IsTFRANull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.TFRAColumn)
        End Function

        ''' <summary>
        ''' Clears TFRA.
        ''' </summary>
        Public Sub SetTFRANull()
            Me(Me.tableZ_SCaTe.TFRAColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' D201 to D210 each have their own pair. Clearing D201 leaves D202 to D210 as they were.
        ''' </summary>
        Public Function IsD201Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.D201Column)
        End Function

        ''' <summary>
        ''' Sets D201 to DBNull.
        ''' </summary>
        Public Sub SetD201Null()
            Me(Me.tableZ_SCaTe.D201Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' D202 pair, tested and cleared through D202Column.
        ''' </summary>
        Public Function IsD202Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.D202Column)
        End Function

        Public Sub SetD202Null()
            Me(Me.tableZ_SCaTe.D202Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsD203Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.D203Column)
        End Function

        Public Sub SetD203Null()
            Me(Me.tableZ_SCaTe.D203Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' D204 pair. It reports only DBNull, so a zero stored in D204 returns False.
        ''' </summary>
        Public Function IsD204Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.D204Column)
        End Function

        Public Sub SetD204Null()
            Me(Me.tableZ_SCaTe.D204Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsD205Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.D205Column)
        End Function

        Public Sub SetD205Null()
            Me(Me.tableZ_SCaTe.D205Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' D206 pair.
        ''' </summary>
        Public Function IsD206Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.D206Column)
        End Function

        Public Sub SetD206Null()
            Me(Me.tableZ_SCaTe.D206Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsD207Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.D207Column)
        End Function

        Public Sub SetD207Null()
            Me(Me.tableZ_SCaTe.D207Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' D208 pair.
        ''' </summary>
        Public Function IsD208Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.D208Column)
        End Function

        Public Sub SetD208Null()
            Me(Me.tableZ_SCaTe.D208Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsD209Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.D209Column)
        End Function

        Public Sub SetD209Null()
            Me(Me.tableZ_SCaTe.D209Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' D210 closes the D2xx run of pairs.
        ''' </summary>
        Public Function IsD210Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.D210Column)
        End Function

        Public Sub SetD210Null()
            Me(Me.tableZ_SCaTe.D210Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Qual for DBNull.
        ''' </summary>
        Public Function IsQualNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.QualColumn)
        End Function

        Public Sub SetQualNull()
            Me(Me.tableZ_SCaTe.QualColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Inib for DBNull.
        ''' </summary>
        Public Function IsInibNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.InibColumn)
        End Function

        Public Sub SetInibNull()
            Me(Me.tableZ_SCaTe.InibColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Stdc for DBNull.
        ''' </summary>
        Public Function IsStdcNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.StdcColumn)
        End Function

        Public Sub SetStdcNull()
            Me(Me.tableZ_SCaTe.StdcColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Prot for DBNull. Prot and Protezione are separate columns with separate pairs.
        ''' </summary>
        Public Function IsProtNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.ProtColumn)
        End Function

        Public Sub SetProtNull()
            Me(Me.tableZ_SCaTe.ProtColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' STCe and STBo pairs on Z_SCaTe. Z_TabRisultati has typed Boolean STCe and STBo, but
        ''' there the columns belong to that other table.
        ''' </summary>
        Public Function IsSTCeNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.STCeColumn)
        End Function

        Public Sub SetSTCeNull()
            Me(Me.tableZ_SCaTe.STCeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests STBo for DBNull.
        ''' </summary>
        Public Function IsSTBoNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.STBoColumn)
        End Function

        Public Sub SetSTBoNull()
            Me(Me.tableZ_SCaTe.STBoColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Modificata for DBNull.
        ''' </summary>
        Public Function IsModificataNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.ModificataColumn)
        End Function

        Public Sub SetModificataNull()
            Me(Me.tableZ_SCaTe.ModificataColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Utente for DBNull.
        ''' </summary>
        Public Function IsUtenteNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.UtenteColumn)
        End Function

        Public Sub SetUtenteNull()
            Me(Me.tableZ_SCaTe.UtenteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests T_Modifica for DBNull. The underscore is part of the column name and so of the
        ''' method name.
        ''' </summary>
        Public Function IsT_ModificaNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.T_ModificaColumn)
        End Function

        Public Sub SetT_ModificaNull()
            Me(Me.tableZ_SCaTe.T_ModificaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Origine for DBNull.
        ''' </summary>
        Public Function IsOrigineNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.OrigineColumn)
        End Function

        Public Sub SetOrigineNull()
            Me(Me.tableZ_SCaTe.OrigineColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Protezione for DBNull.
        ''' </summary>
        Public Function IsProtezioneNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.ProtezioneColumn)
        End Function

        Public Sub SetProtezioneNull()
            Me(Me.tableZ_SCaTe.ProtezioneColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Annotazioni for DBNull.
        ''' </summary>
        Public Function IsAnnotazioniNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.AnnotazioniColumn)
        End Function

        Public Sub SetAnnotazioniNull()
            Me(Me.tableZ_SCaTe.AnnotazioniColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests MaxRighe for DBNull.
        ''' </summary>
        Public Function IsMaxRigheNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.MaxRigheColumn)
        End Function

        ''' <summary>
        ''' Clears MaxRighe, the last pair on this row.
        ''' </summary>
        Public Sub SetMaxRigheNull()
            Me(Me.tableZ_SCaTe.MaxRigheColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_SCaTe row change events.
    ''' </summary>
    Public Delegate Sub Z_SCaTeRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_SCaTeRowChangeEvent)

    ''' <summary>
    ''' Event data for one Z_SCaTeRow and its DataRowAction.
    ''' </summary>
    Public Class Z_SCaTeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_SCaTeRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and the action as given.
        ''' </summary>
        Public Sub New(ByVal row As Z_SCaTeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_SCaTeRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_TabRisultatiRow

        ''' <summary>
        ''' Builds a Z_TabRisultati row from the table's builder, then caches the typed table for
        ''' the accessors.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast fails for a row of any other table. Rows reach this constructor only
            ' through the typed table's NewRowFromBuilder.
            Me.tableZ_TabRisultati = CType(Me.Table, Z_TabRisultatiDataTable)
        End Sub

        ''' <summary>
        ''' Typed CodErogante. A DBNull cell makes the Integer conversion throw, so check
        ''' IsCodEroganteNull first.
        ''' </summary>
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_TabRisultati.CodEroganteColumn), Integer)
            End Get
            Set
                Me(Me.tableZ_TabRisultati.CodEroganteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The guard to use before reading CodErogante.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante; afterwards the typed getter throws.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_TabRisultati.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Typed CodDipendente, with the same Integer contract as CodErogante.
        ''' </summary>
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableZ_TabRisultati.CodDipendenteColumn), Integer)
            End Get
            Set
                Me(Me.tableZ_TabRisultati.CodDipendenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The guard before reading CodDipendente.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Clears CodDipendente.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableZ_TabRisultati.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Voce as Short, which holds -32768 to 32767. A stored 40000 cannot be read back through
        ''' this property, and the setter rejects it if the column is Short.
        ''' </summary>
        Public Property Voce() As Short
            Get
                Return CType(Me(Me.tableZ_TabRisultati.VoceColumn), Short)
            End Get
            Set
                Me(Me.tableZ_TabRisultati.VoceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Tipo as text, with a null pair below.
        ''' </summary>
        Public Property Tipo() As String
            Get
                Return CType(Me(Me.tableZ_TabRisultati.TipoColumn), String)
            End Get
            Set
                Me(Me.tableZ_TabRisultati.TipoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Tests Tipo for DBNull before any conversion.
        ''' </summary>
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabRisultati.TipoColumn)
        End Function

        ''' <summary>
        ''' Clears Tipo.
        ''' </summary>
        Public Sub SetTipoNull()
            Me(Me.tableZ_TabRisultati.TipoColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' InIr as text, with no null pair here, so a DBNull cell can be tested only through
        ''' DataRow.IsNull with InIrColumn.
        ''' </summary>
        Public Property InIr() As String
            Get
                Return CType(Me(Me.tableZ_TabRisultati.InIrColumn), String)
            End Get
            Set
                Me(Me.tableZ_TabRisultati.InIrColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' STCe as Boolean. CType accepts True or False, and also numbers, where 0 gives False and
        ''' any other number True. A DBNull cell throws.
        ''' </summary>
        Public Property STCe() As Boolean
            Get
                Return CType(Me(Me.tableZ_TabRisultati.STCeColumn), Boolean)
            End Get
            Set
                Me(Me.tableZ_TabRisultati.STCeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' STBo as Boolean, with the same conversion rules as STCe.
        ''' </summary>
        Public Property STBo() As Boolean
            Get
                Return CType(Me(Me.tableZ_TabRisultati.STBoColumn), Boolean)
            End Get
            Set
                Me(Me.tableZ_TabRisultati.STBoColumn) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for Z_TabRisultati row change events.
    ''' </summary>
    Public Delegate Sub Z_TabRisultatiRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_TabRisultatiRowChangeEvent)

    ''' <summary>
    ''' Event data that lets handlers read typed properties such as Voce or STCe from the affected
    ''' row.
    ''' </summary>
    Public Class Z_TabRisultatiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_TabRisultatiRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Keeps the row and the action as passed.
        ''' </summary>
        Public Sub New(ByVal row As Z_TabRisultatiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_TabRisultatiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_TabCatDesRow

        ''' <summary>
        ''' Tests Z_TabCatDes's CodErogante for DBNull.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabCatDes.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante on this row.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_TabCatDes.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_TabCatDes row change events.
    ''' </summary>
    Public Delegate Sub Z_TabCatDesRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_TabCatDesRowChangeEvent)

    ''' <summary>
    ''' Carries a Z_TabCatDesRow and its DataRowAction.
    ''' </summary>
    Public Class Z_TabCatDesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_TabCatDesRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both values with no validation.
        ''' </summary>
        Public Sub New(ByVal row As Z_TabCatDesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_TabCatDesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_TabCatDatiDataTable

        ''' <summary>
        ''' Aeta, Danz and Aanz are field-backed getters. Each returns Nothing if InitVars found no
        ''' column of that name.
        ''' </summary>
        Public ReadOnly Property AetaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAeta
            End Get
        End Property

        Public ReadOnly Property DanzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDanz
            End Get
        End Property

        Public ReadOnly Property AanzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAanz
            End Get
        End Property

        ''' <summary>
        ''' IM01 starts the IM01 to IM23 getters, each returning the field that InitVars binds under
        ''' the same name.
        ''' </summary>
        Public ReadOnly Property IM01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM01
            End Get
        End Property

        Public ReadOnly Property IM02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM02
            End Get
        End Property

        Public ReadOnly Property IM03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM03
            End Get
        End Property

        Public ReadOnly Property IM04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM04
            End Get
        End Property

        Public ReadOnly Property IM05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM05
            End Get
        End Property

        Public ReadOnly Property IM06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM06
            End Get
        End Property

        Public ReadOnly Property IM07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM07
            End Get
        End Property

        Public ReadOnly Property IM08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM08
            End Get
        End Property

        Public ReadOnly Property IM09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM09
            End Get
        End Property

        ''' <summary>
        ''' IM10, in the middle of the IM run. Its field is bound by name like the rest, so renaming
        ''' the database column means renaming the column here too.
        ''' </summary>
        Public ReadOnly Property IM10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM10
            End Get
        End Property

        Public ReadOnly Property IM11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM11
            End Get
        End Property

        Public ReadOnly Property IM12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM12
            End Get
        End Property

        Public ReadOnly Property IM13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM13
            End Get
        End Property

        Public ReadOnly Property IM14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM14
            End Get
        End Property

        Public ReadOnly Property IM15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM15
            End Get
        End Property

        Public ReadOnly Property IM16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM16
            End Get
        End Property

        Public ReadOnly Property IM17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM17
            End Get
        End Property

        Public ReadOnly Property IM18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM18
            End Get
        End Property

        Public ReadOnly Property IM19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM19
            End Get
        End Property

        Public ReadOnly Property IM20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM20
            End Get
        End Property

        Public ReadOnly Property IM21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM21
            End Get
        End Property

        Public ReadOnly Property IM22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM22
            End Get
        End Property

        ''' <summary>
        ''' IM23 is the last IM getter on this table, although InitVars binds fields up to IM40.
        ''' </summary>
        Public ReadOnly Property IM23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIM23
            End Get
        End Property

        ''' <summary>
        ''' Row count of Z_TabCatDati. It is 0 before any Fill.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Typed indexer returning Z_TabCatDatiRow, with the index range 0 to Count - 1.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Z_TabCatDatiRow
            Get
                Return CType(Me.Rows(index), Z_TabCatDatiRow)
            End Get
        End Property

        ''' <summary>
        ''' Points every field from CodErogante to IM40 at the existing column of the same name.
        ''' This must run after the columns exist, for example after copying a schema; a missing
        ''' name leaves its field Nothing and the matching getter returns Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnQudi = MyBase.Columns("Qudi")
            Me.columnLidi = MyBase.Columns("Lidi")
            Me.columnDeta = MyBase.Columns("Deta")
            ' Aeta to Aanz are bound before the IM columns. The order of the lookups does not
            ' matter, since each one searches by name.
            Me.columnAeta = MyBase.Columns("Aeta")
            Me.columnDanz = MyBase.Columns("Danz")
            Me.columnAanz = MyBase.Columns("Aanz")
            ' IM01 to IM40 are bound one by one. For example, a table holding only IM01 to IM30
            ' would leave IM31 to IM40 as Nothing.
            Me.columnIM01 = MyBase.Columns("IM01")
            Me.columnIM02 = MyBase.Columns("IM02")
            Me.columnIM03 = MyBase.Columns("IM03")
            Me.columnIM04 = MyBase.Columns("IM04")
            Me.columnIM05 = MyBase.Columns("IM05")
            Me.columnIM06 = MyBase.Columns("IM06")
            Me.columnIM07 = MyBase.Columns("IM07")
            Me.columnIM08 = MyBase.Columns("IM08")
            Me.columnIM09 = MyBase.Columns("IM09")
            Me.columnIM10 = MyBase.Columns("IM10")
            Me.columnIM11 = MyBase.Columns("IM11")
            Me.columnIM12 = MyBase.Columns("IM12")
            Me.columnIM13 = MyBase.Columns("IM13")
            Me.columnIM14 = MyBase.Columns("IM14")
            Me.columnIM15 = MyBase.Columns("IM15")
            Me.columnIM16 = MyBase.Columns("IM16")
            Me.columnIM17 = MyBase.Columns("IM17")
            Me.columnIM18 = MyBase.Columns("IM18")
            Me.columnIM19 = MyBase.Columns("IM19")
            Me.columnIM20 = MyBase.Columns("IM20")
            Me.columnIM21 = MyBase.Columns("IM21")
            Me.columnIM22 = MyBase.Columns("IM22")
            Me.columnIM23 = MyBase.Columns("IM23")
            ' IM24 onward get a bound field here even though no getter above exposes IM24 to IM40.
            Me.columnIM24 = MyBase.Columns("IM24")
            Me.columnIM25 = MyBase.Columns("IM25")
            Me.columnIM26 = MyBase.Columns("IM26")
            Me.columnIM27 = MyBase.Columns("IM27")
            Me.columnIM28 = MyBase.Columns("IM28")
            Me.columnIM29 = MyBase.Columns("IM29")
            Me.columnIM30 = MyBase.Columns("IM30")
            Me.columnIM31 = MyBase.Columns("IM31")
            Me.columnIM32 = MyBase.Columns("IM32")
            Me.columnIM33 = MyBase.Columns("IM33")
            Me.columnIM34 = MyBase.Columns("IM34")
            Me.columnIM35 = MyBase.Columns("IM35")
            Me.columnIM36 = MyBase.Columns("IM36")
            Me.columnIM37 = MyBase.Columns("IM37")
            Me.columnIM38 = MyBase.Columns("IM38")
            Me.columnIM39 = MyBase.Columns("IM39")
            Me.columnIM40 = MyBase.Columns("IM40")
        End Sub
    End Class

    Partial Public Class Z_TabCatDatiRow

        ''' <summary>
        ''' Tests Z_TabCatDati's CodErogante for DBNull.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabCatDati.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante on this row.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_TabCatDati.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_TabCatDati row change events.
    ''' </summary>
    Public Delegate Sub Z_TabCatDatiRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_TabCatDatiRowChangeEvent)

    ''' <summary>
    ''' Event data for a Z_TabCatDatiRow and its action.
    ''' </summary>
    Public Class Z_TabCatDatiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_TabCatDatiRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Assigns the row and the action once.
        ''' </summary>
        Public Sub New(ByVal row As Z_TabCatDatiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_TabCatDatiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_ControlloStatoRow

        ''' <summary>
        ''' Builds a Z_ControlloStato row and caches its typed table for the accessors.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Throws if Me.Table is not a Z_ControlloStatoDataTable, which holds for rows made by
            ' that table's builder.
            Me.tableZ_ControlloStato = CType(Me.Table, Z_ControlloStatoDataTable)
        End Sub

        ''' <summary>
        ''' Typed CodErogante. For example, a cell holding 5 returns 5, while a DBNull cell throws.
        ''' </summary>
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_ControlloStato.CodEroganteColumn), Integer)
            End Get
            Set
                Me(Me.tableZ_ControlloStato.CodEroganteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The guard before reading CodErogante.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_ControlloStato.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_ControlloStato.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_ControlloStato row change events.
    ''' </summary>
    Public Delegate Sub Z_ControlloStatoRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_ControlloStatoRowChangeEvent)

    ''' <summary>
    ''' Wraps a Z_ControlloStatoRow and its DataRowAction.
    ''' </summary>
    Public Class Z_ControlloStatoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_ControlloStatoRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the given row and action.
        ''' </summary>
        Public Sub New(ByVal row As Z_ControlloStatoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_ControlloStatoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_AusMeseDesDataTable

        ''' <summary>
        ''' Makes Z_AusMeseDes rows typed, so NewRow and Fill hand out Z_AusMeseDesRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_AusMeseDesRow(builder)
        End Function

        ''' <summary>
        ''' Reports Z_AusMeseDesRow, the same class NewRowFromBuilder creates.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_AusMeseDesRow)
        End Function
    End Class

    Partial Public Class Z_AusMeseDesRow

        ''' <summary>
        ''' Tests Z_AusMeseDes's CodErogante for DBNull.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseDes.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante on this row.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_AusMeseDes.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_AusMeseDes row change events.
    ''' </summary>
    Public Delegate Sub Z_AusMeseDesRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_AusMeseDesRowChangeEvent)

    ''' <summary>
    ''' Event data for a Z_AusMeseDesRow and its action.
    ''' </summary>
    Public Class Z_AusMeseDesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_AusMeseDesRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Keeps both values for read-only access.
        ''' </summary>
        Public Sub New(ByVal row As Z_AusMeseDesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_AusMeseDesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_AusMeseTabDataTable

        ''' <summary>
        ''' Builds a stand-alone Z_AusMeseTab table. This is the constructor that
        ''' Z_AusMeseTabTableAdapter.GetDataByCodErogante uses before filling, so the columns exist
        ''' before Fill matches result columns to them by name.
        ''' </summary>
        Public Sub New()
            Me.TableName = "Z_AusMeseTab"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copy constructor; the source table must belong to a DataSet, because its settings are
        ''' compared against that DataSet's.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale passes over only when its name differs from the DataSet's, so a table that
            ' follows the DataSet's locale keeps doing so.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied as they are.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' CodEroganteColumn of Z_AusMeseTab, the column that GetDataByCodErogante's SQL filters on
        ''' in the database.
        ''' </summary>
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property

        ''' <summary>
        ''' Desp getter, field-backed.
        ''' </summary>
        Public ReadOnly Property DespColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesp
            End Get
        End Property

        ''' <summary>
        ''' Dat1 to Dat4 are field-backed getters. The types of their columns come from InitClass.
        ''' </summary>
        Public ReadOnly Property Dat1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDat1
            End Get
        End Property

        Public ReadOnly Property Dat2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDat2
            End Get
        End Property

        Public ReadOnly Property Dat3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDat3
            End Get
        End Property

        Public ReadOnly Property Dat4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDat4
            End Get
        End Property

        ''' <summary>
        ''' Num1 starts the Num getters that run to Num35. Each returns the field bound to the
        ''' column of the same name.
        ''' </summary>
        Public ReadOnly Property Num1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum1
            End Get
        End Property

        Public ReadOnly Property Num2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum2
            End Get
        End Property

        Public ReadOnly Property Num3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum3
            End Get
        End Property

        Public ReadOnly Property Num4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum4
            End Get
        End Property

        Public ReadOnly Property Num5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum5
            End Get
        End Property

        Public ReadOnly Property Num6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum6
            End Get
        End Property

        Public ReadOnly Property Num7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum7
            End Get
        End Property

        Public ReadOnly Property Num8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum8
            End Get
        End Property

        Public ReadOnly Property Num9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum9
            End Get
        End Property

        Public ReadOnly Property Num10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum10
            End Get
        End Property

        Public ReadOnly Property Num11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum11
            End Get
        End Property

        Public ReadOnly Property Num12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum12
            End Get
        End Property

        Public ReadOnly Property Num13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum13
            End Get
        End Property

        Public ReadOnly Property Num14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum14
            End Get
        End Property

        Public ReadOnly Property Num15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum15
            End Get
        End Property

        ''' <summary>
        ''' Num16 is followed by Num18 in this getter run.
        ''' </summary>
        Public ReadOnly Property Num16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum16
            End Get
        End Property

        ''' <summary>
        ''' Num18 resumes the run and continues without gaps to Num35.
        ''' </summary>
        Public ReadOnly Property Num18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum18
            End Get
        End Property

        Public ReadOnly Property Num19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum19
            End Get
        End Property

        Public ReadOnly Property Num20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum20
            End Get
        End Property

        Public ReadOnly Property Num21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum21
            End Get
        End Property

        Public ReadOnly Property Num22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum22
            End Get
        End Property

        Public ReadOnly Property Num23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum23
            End Get
        End Property

        Public ReadOnly Property Num24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum24
            End Get
        End Property

        Public ReadOnly Property Num25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum25
            End Get
        End Property

        Public ReadOnly Property Num26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum26
            End Get
        End Property

        Public ReadOnly Property Num27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum27
            End Get
        End Property

        Public ReadOnly Property Num28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum28
            End Get
        End Property

        Public ReadOnly Property Num29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum29
            End Get
        End Property

        Public ReadOnly Property Num30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum30
            End Get
        End Property

        Public ReadOnly Property Num31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum31
            End Get
        End Property

        Public ReadOnly Property Num32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum32
            End Get
        End Property

        Public ReadOnly Property Num33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum33
            End Get
        End Property

        Public ReadOnly Property Num34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum34
            End Get
        End Property

        ''' <summary>
        ''' Num35 is the last column getter on this table.
        ''' </summary>
        Public ReadOnly Property Num35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum35
            End Get
        End Property

        ''' <summary>
        ''' Row count. After GetDataByCodErogante it equals the number of database rows matching the
        ''' code, and 0 when none match.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Typed indexer. For example, after a fill that returns two rows, Item(1) is the second
        ''' row and Item(2) throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Z_AusMeseTabRow
            Get
                Return CType(Me.Rows(index), Z_AusMeseTabRow)
            End Get
        End Property
    End Class

    Partial Public Class Z_AusMeseTabRow

        ''' <summary>
        ''' Tests Z_AusMeseTab's CodErogante for DBNull.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante on this row.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_AusMeseTab.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_AusMeseTab row change events.
    ''' </summary>
    Public Delegate Sub Z_AusMeseTabRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_AusMeseTabRowChangeEvent)

    ''' <summary>
    ''' Event data for a Z_AusMeseTabRow and its action.
    ''' </summary>
    Public Class Z_AusMeseTabRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_AusMeseTabRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and the action without checks.
        ''' </summary>
        Public Sub New(ByVal row As Z_AusMeseTabRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_AusMeseTabRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class G_AnaErogDataTable

        ''' <summary>
        ''' Builds a stand-alone G_AnaErog table, with InitClass run between BeginInit and EndInit.
        ''' </summary>
        Public Sub New()
            Me.TableName = "G_AnaErog"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copy constructor; reading table.DataSet throws a NullReferenceException if the source
        ''' table is not in a DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            ' CaseSensitive is copied only when it differs from the DataSet's. For example, a
            ' source with True under a DataSet with False makes this table case-sensitive.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity copy over directly.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' G_AnaErog's CodEroganteColumn, used by G_AnaErogRow.IsCodEroganteNull and
        ''' SetCodEroganteNull.
        ''' </summary>
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property

        ''' <summary>
        ''' UtBl getter. The row class below shows no null pair for it, so tests on it use
        ''' DataRow.IsNull with this column.
        ''' </summary>
        Public ReadOnly Property UtBlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtBl
            End Get
        End Property

        ''' <summary>
        ''' PiCf getter, field-backed.
        ''' </summary>
        Public ReadOnly Property PiCfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPiCf
            End Get
        End Property

        ''' <summary>
        ''' Rags getter. G_AnaErogRow has SetRagsNull, which writes through it.
        ''' </summary>
        Public ReadOnly Property RagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRags
            End Get
        End Property

        Public ReadOnly Property DebrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebr
            End Get
        End Property

        Public ReadOnly Property RagnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRagn
            End Get
        End Property

        Public ReadOnly Property RenoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReno
            End Get
        End Property

        Public ReadOnly Property SessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSess
            End Get
        End Property

        ''' <summary>
        ''' Dnas getter. Cona and Prna follow, each returning its own field.
        ''' </summary>
        Public ReadOnly Property DnasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDnas
            End Get
        End Property

        Public ReadOnly Property ConaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCona
            End Get
        End Property

        Public ReadOnly Property PrnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrna
            End Get
        End Property

        ''' <summary>
        ''' Ntel, Nfax and Emai getters, each paired with an Is/Set null pair in the row class.
        ''' </summary>
        Public ReadOnly Property NtelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNtel
            End Get
        End Property

        Public ReadOnly Property NfaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNfax
            End Get
        End Property

        Public ReadOnly Property EmaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmai
            End Get
        End Property

        ''' <summary>
        ''' Indi to Prov, then Indl to Prol and Indf to Prof, come as three runs of four getters
        ''' each. They are separate columns, so clearing one run leaves the others alone.
        ''' </summary>
        Public ReadOnly Property IndiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndi
            End Get
        End Property

        Public ReadOnly Property CoapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoap
            End Get
        End Property

        Public ReadOnly Property ComuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComu
            End Get
        End Property

        Public ReadOnly Property ProvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProv
            End Get
        End Property

        Public ReadOnly Property IndlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndl
            End Get
        End Property

        Public ReadOnly Property CaplColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapl
            End Get
        End Property

        Public ReadOnly Property ComlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComl
            End Get
        End Property

        Public ReadOnly Property ProlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProl
            End Get
        End Property

        Public ReadOnly Property IndfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndf
            End Get
        End Property

        Public ReadOnly Property CapfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapf
            End Get
        End Property

        Public ReadOnly Property ComfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComf
            End Get
        End Property

        Public ReadOnly Property ProfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProf
            End Get
        End Property

        ''' <summary>
        ''' Cofr and the lr-suffixed getters from Cclr to Telr. Same-named columns on Z_TabFiliali
        ''' are different DataColumn objects and cannot index G_AnaErog rows.
        ''' </summary>
        Public ReadOnly Property CofrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCofr
            End Get
        End Property

        Public ReadOnly Property CclrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCclr
            End Get
        End Property

        Public ReadOnly Property ColrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColr
            End Get
        End Property

        Public ReadOnly Property NolrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNolr
            End Get
        End Property

        Public ReadOnly Property SelrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelr
            End Get
        End Property

        Public ReadOnly Property DnlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDnlr
            End Get
        End Property

        Public ReadOnly Property CnlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCnlr
            End Get
        End Property

        Public ReadOnly Property PnlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPnlr
            End Get
        End Property

        Public ReadOnly Property InlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInlr
            End Get
        End Property

        Public ReadOnly Property CrlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCrlr
            End Get
        End Property

        Public ReadOnly Property CplrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCplr
            End Get
        End Property

        Public ReadOnly Property PrlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrlr
            End Get
        End Property

        ''' <summary>
        ''' Telr getter, which IsTelrNull and SetTelrNull in G_AnaErogRow read.
        ''' </summary>
        Public ReadOnly Property TelrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelr
            End Get
        End Property

        ''' <summary>
        ''' Nagi getter, field-backed.
        ''' </summary>
        Public ReadOnly Property NagiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNagi
            End Get
        End Property

        Public ReadOnly Property TiatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTiat
            End Get
        End Property

        Public ReadOnly Property MainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMain
            End Get
        End Property

        Public ReadOnly Property Csc1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsc1
            End Get
        End Property

        Public ReadOnly Property CoauColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoau
            End Get
        End Property

        Public ReadOnly Property DmqiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDmqi
            End Get
        End Property

        Public ReadOnly Property SeinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSein
            End Get
        End Property

        Public ReadOnly Property CsapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsap
            End Get
        End Property

        Public ReadOnly Property CoisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCois
            End Get
        End Property

        ''' <summary>
        ''' Stdm getter. Its row pair is IsStdmNull and SetStdmNull.
        ''' </summary>
        Public ReadOnly Property StdmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStdm
            End Get
        End Property

        Public ReadOnly Property FilaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFila
            End Get
        End Property

        Public ReadOnly Property CsinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsin
            End Get
        End Property

        Public ReadOnly Property MailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMail
            End Get
        End Property

        Public ReadOnly Property PivaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPiva
            End Get
        End Property

        Public ReadOnly Property DcesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDces
            End Get
        End Property

        Public ReadOnly Property RaraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRara
            End Get
        End Property

        Public ReadOnly Property RctsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRcts
            End Get
        End Property

        Public ReadOnly Property ScoiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScoi
            End Get
        End Property

        ''' <summary>
        ''' Boll getter, capital B. Z_TabFilialiRow uses a lower-case bollColumn on its own table,
        ''' and the names must match each table's property exactly.
        ''' </summary>
        Public ReadOnly Property BollColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoll
            End Get
        End Property

        ''' <summary>
        ''' Azcr, Azdi, Azpr, Azco and Azca getters. The row class shows no null pairs for these
        ''' five.
        ''' </summary>
        Public ReadOnly Property AzcrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzcr
            End Get
        End Property

        Public ReadOnly Property AzdiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzdi
            End Get
        End Property

        Public ReadOnly Property AzprColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzpr
            End Get
        End Property

        Public ReadOnly Property AzcoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzco
            End Get
        End Property

        Public ReadOnly Property AzcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAzca
            End Get
        End Property

        ''' <summary>
        ''' Ct15 getter, with its digits kept in the method name.
        ''' </summary>
        Public ReadOnly Property Ct15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCt15
            End Get
        End Property

        Public ReadOnly Property CrimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCrim
            End Get
        End Property

        Public ReadOnly Property InasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInas
            End Get
        End Property

        Public ReadOnly Property IaccColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIacc
            End Get
        End Property

        Public ReadOnly Property IacpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIacp
            End Get
        End Property

        Public ReadOnly Property MaenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaen
            End Get
        End Property

        Public ReadOnly Property CaimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaim
            End Get
        End Property

        Public ReadOnly Property FosoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFoso
            End Get
        End Property

        Public ReadOnly Property CsenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsen
            End Get
        End Property

        ''' <summary>
        ''' Nudi getter, followed by CDP1 to CDP17.
        ''' </summary>
        Public ReadOnly Property NudiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNudi
            End Get
        End Property

        ''' <summary>
        ''' CDP1 to CDP17 form a numbered run with no gaps. Each getter returns its own field and
        ''' each has a null pair in the row class.
        ''' </summary>
        Public ReadOnly Property CDP1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP1
            End Get
        End Property

        Public ReadOnly Property CDP2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP2
            End Get
        End Property

        Public ReadOnly Property CDP3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP3
            End Get
        End Property

        Public ReadOnly Property CDP4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP4
            End Get
        End Property

        Public ReadOnly Property CDP5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP5
            End Get
        End Property

        Public ReadOnly Property CDP6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP6
            End Get
        End Property

        Public ReadOnly Property CDP7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP7
            End Get
        End Property

        Public ReadOnly Property CDP8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP8
            End Get
        End Property

        Public ReadOnly Property CDP9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP9
            End Get
        End Property

        Public ReadOnly Property CDP10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP10
            End Get
        End Property

        Public ReadOnly Property CDP11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP11
            End Get
        End Property

        Public ReadOnly Property CDP12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP12
            End Get
        End Property

        Public ReadOnly Property CDP13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP13
            End Get
        End Property

        Public ReadOnly Property CDP14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP14
            End Get
        End Property

        Public ReadOnly Property CDP15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP15
            End Get
        End Property

        Public ReadOnly Property CDP16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP16
            End Get
        End Property

        ''' <summary>
        ''' CDP17 ends the CDP run.
        ''' </summary>
        Public ReadOnly Property CDP17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDP17
            End Get
        End Property

        ''' <summary>
        ''' Fiel through Expr follow. Each getter returns a field, and Nothing if no column was ever
        ''' bound to it.
        ''' </summary>
        Public ReadOnly Property FielColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFiel
            End Get
        End Property

        Public ReadOnly Property CfsiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCfsi
            End Get
        End Property

        Public ReadOnly Property VaslColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVasl
            End Get
        End Property

        Public ReadOnly Property AttiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAtti
            End Get
        End Property

        Public ReadOnly Property StatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStat
            End Get
        End Property

        Public ReadOnly Property CongColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCong
            End Get
        End Property

        Public ReadOnly Property SituColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSitu
            End Get
        End Property

        Public ReadOnly Property CrutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCrut
            End Get
        End Property

        Public ReadOnly Property ImcrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImcr
            End Get
        End Property

        Public ReadOnly Property ExprColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr
            End Get
        End Property

        ''' <summary>
        ''' M7701 and M7702 keep their digits in their method names, so the row pair for the first
        ''' is IsM7701Null and SetM7701Null.
        ''' </summary>
        Public ReadOnly Property M7701Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM7701
            End Get
        End Property

        Public ReadOnly Property M7702Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM7702
            End Get
        End Property

        ''' <summary>
        ''' Cfit through Inpd follow the same field-backed pattern.
        ''' </summary>
        Public ReadOnly Property CfitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCfit
            End Get
        End Property

        Public ReadOnly Property NiacColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNiac
            End Get
        End Property

        Public ReadOnly Property NuprColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNupr
            End Get
        End Property

        Public ReadOnly Property DaprColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDapr
            End Get
        End Property

        Public ReadOnly Property AtqcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAtqc
            End Get
        End Property

        Public ReadOnly Property CfirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCfir
            End Get
        End Property

        Public ReadOnly Property ChacColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChac
            End Get
        End Property

        Public ReadOnly Property ChpeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChpe
            End Get
        End Property

        Public ReadOnly Property FpdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFpda
            End Get
        End Property

        Public ReadOnly Property FpalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFpal
            End Get
        End Property

        Public ReadOnly Property RidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRida
            End Get
        End Property

        Public ReadOnly Property RialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRial
            End Get
        End Property

        Public ReadOnly Property NoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNout
            End Get
        End Property

        Public ReadOnly Property FlseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlse
            End Get
        End Property

        Public ReadOnly Property EuroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEuro
            End Get
        End Property

        Public ReadOnly Property InpdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInpd
            End Get
        End Property

        ''' <summary>
        ''' s01 starts the lower-case s run from s01 to s58, which continues with s59 to s65 further
        ''' down. Each s getter has a row pair such as Iss01Null and Sets01Null.
        ''' </summary>
        Public ReadOnly Property s01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns01
            End Get
        End Property

        Public ReadOnly Property s02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns02
            End Get
        End Property

        Public ReadOnly Property s03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns03
            End Get
        End Property

        Public ReadOnly Property s04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns04
            End Get
        End Property

        Public ReadOnly Property s05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns05
            End Get
        End Property

        Public ReadOnly Property s06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns06
            End Get
        End Property

        Public ReadOnly Property s07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns07
            End Get
        End Property

        Public ReadOnly Property s08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns08
            End Get
        End Property

        Public ReadOnly Property s09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns09
            End Get
        End Property

        Public ReadOnly Property s10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns10
            End Get
        End Property

        Public ReadOnly Property s11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns11
            End Get
        End Property

        Public ReadOnly Property s12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns12
            End Get
        End Property

        Public ReadOnly Property s13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns13
            End Get
        End Property

        Public ReadOnly Property s14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns14
            End Get
        End Property

        Public ReadOnly Property s15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns15
            End Get
        End Property

        Public ReadOnly Property s16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns16
            End Get
        End Property

        Public ReadOnly Property s17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns17
            End Get
        End Property

        Public ReadOnly Property s18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns18
            End Get
        End Property

        Public ReadOnly Property s19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns19
            End Get
        End Property

        Public ReadOnly Property s20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns20
            End Get
        End Property

        Public ReadOnly Property s21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns21
            End Get
        End Property

        Public ReadOnly Property s22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns22
            End Get
        End Property

        Public ReadOnly Property s23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns23
            End Get
        End Property

        Public ReadOnly Property s24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns24
            End Get
        End Property

        Public ReadOnly Property s25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns25
            End Get
        End Property

        Public ReadOnly Property s26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns26
            End Get
        End Property

        Public ReadOnly Property s27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns27
            End Get
        End Property

        Public ReadOnly Property s28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns28
            End Get
        End Property

        Public ReadOnly Property s29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns29
            End Get
        End Property

        ''' <summary>
        ''' s30 sits in the middle of the s run. Z_AnaDP has its own s30 column, which cannot be
        ''' used on G_AnaErog rows.
        ''' </summary>
        Public ReadOnly Property s30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns30
            End Get
        End Property

        Public ReadOnly Property s31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns31
            End Get
        End Property

        Public ReadOnly Property s32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns32
            End Get
        End Property

        Public ReadOnly Property s33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns33
            End Get
        End Property

        Public ReadOnly Property s34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns34
            End Get
        End Property

        Public ReadOnly Property s35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns35
            End Get
        End Property

        Public ReadOnly Property s36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns36
            End Get
        End Property

        Public ReadOnly Property s37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns37
            End Get
        End Property

        Public ReadOnly Property s38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns38
            End Get
        End Property

        Public ReadOnly Property s39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns39
            End Get
        End Property

        Public ReadOnly Property s40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns40
            End Get
        End Property

        Public ReadOnly Property s41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns41
            End Get
        End Property

        Public ReadOnly Property s42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns42
            End Get
        End Property

        Public ReadOnly Property s43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns43
            End Get
        End Property

        Public ReadOnly Property s44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns44
            End Get
        End Property

        Public ReadOnly Property s45Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns45
            End Get
        End Property

        Public ReadOnly Property s46Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns46
            End Get
        End Property

        Public ReadOnly Property s47Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns47
            End Get
        End Property

        Public ReadOnly Property s48Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns48
            End Get
        End Property

        Public ReadOnly Property s49Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns49
            End Get
        End Property

        Public ReadOnly Property s50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns50
            End Get
        End Property

        Public ReadOnly Property s51Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns51
            End Get
        End Property

        Public ReadOnly Property s52Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns52
            End Get
        End Property

        Public ReadOnly Property s53Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns53
            End Get
        End Property

        Public ReadOnly Property s54Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns54
            End Get
        End Property

        Public ReadOnly Property s55Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns55
            End Get
        End Property

        Public ReadOnly Property s56Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns56
            End Get
        End Property

        Public ReadOnly Property s57Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns57
            End Get
        End Property

        ''' <summary>
        ''' s58 ends the first s run. The d, n, O, P and named getters come between s58 and s59.
        ''' </summary>
        Public ReadOnly Property s58Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns58
            End Get
        End Property

        ''' <summary>
        ''' d01 to d10 getters, each tied to its own d-numbered field.
        ''' </summary>
        Public ReadOnly Property d01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd01
            End Get
        End Property

        Public ReadOnly Property d02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd02
            End Get
        End Property

        Public ReadOnly Property d03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd03
            End Get
        End Property

        Public ReadOnly Property d04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd04
            End Get
        End Property

        Public ReadOnly Property d05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd05
            End Get
        End Property

        Public ReadOnly Property d06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd06
            End Get
        End Property

        Public ReadOnly Property d07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd07
            End Get
        End Property

        Public ReadOnly Property d08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd08
            End Get
        End Property

        Public ReadOnly Property d09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd09
            End Get
        End Property

        Public ReadOnly Property d10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd10
            End Get
        End Property

        ''' <summary>
        ''' n01 to n20 getters here, then n21 further down after PEC's neighbours.
        ''' </summary>
        Public ReadOnly Property n01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn01
            End Get
        End Property

        Public ReadOnly Property n02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn02
            End Get
        End Property

        Public ReadOnly Property n03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn03
            End Get
        End Property

        Public ReadOnly Property n04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn04
            End Get
        End Property

        Public ReadOnly Property n05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn05
            End Get
        End Property

        Public ReadOnly Property n06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn06
            End Get
        End Property

        Public ReadOnly Property n07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn07
            End Get
        End Property

        Public ReadOnly Property n08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn08
            End Get
        End Property

        Public ReadOnly Property n09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn09
            End Get
        End Property

        Public ReadOnly Property n10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn10
            End Get
        End Property

        Public ReadOnly Property n11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn11
            End Get
        End Property

        Public ReadOnly Property n12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn12
            End Get
        End Property

        Public ReadOnly Property n13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn13
            End Get
        End Property

        Public ReadOnly Property n14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn14
            End Get
        End Property

        Public ReadOnly Property n15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn15
            End Get
        End Property

        Public ReadOnly Property n16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn16
            End Get
        End Property

        Public ReadOnly Property n17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn17
            End Get
        End Property

        Public ReadOnly Property n18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn18
            End Get
        End Property

        Public ReadOnly Property n19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn19
            End Get
        End Property

        Public ReadOnly Property n20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn20
            End Get
        End Property

        ''' <summary>
        ''' O1 to O10 getters, then O11 to O13 later, each returning its own field.
        ''' </summary>
        Public ReadOnly Property O1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO1
            End Get
        End Property

        Public ReadOnly Property O2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO2
            End Get
        End Property

        Public ReadOnly Property O3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO3
            End Get
        End Property

        Public ReadOnly Property O4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO4
            End Get
        End Property

        Public ReadOnly Property O5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO5
            End Get
        End Property

        Public ReadOnly Property O6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO6
            End Get
        End Property

        Public ReadOnly Property O7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO7
            End Get
        End Property

        Public ReadOnly Property O8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO8
            End Get
        End Property

        Public ReadOnly Property O9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO9
            End Get
        End Property

        Public ReadOnly Property O10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO10
            End Get
        End Property

        ''' <summary>
        ''' Boll1 is a separate column from Boll, with its own null pair.
        ''' </summary>
        Public ReadOnly Property Boll1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoll1
            End Get
        End Property

        ''' <summary>
        ''' P01 to P10 getters, each returning its own P field.
        ''' </summary>
        Public ReadOnly Property P01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP01
            End Get
        End Property

        Public ReadOnly Property P02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP02
            End Get
        End Property

        Public ReadOnly Property P03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP03
            End Get
        End Property

        Public ReadOnly Property P04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP04
            End Get
        End Property

        Public ReadOnly Property P05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP05
            End Get
        End Property

        Public ReadOnly Property P06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP06
            End Get
        End Property

        Public ReadOnly Property P07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP07
            End Get
        End Property

        Public ReadOnly Property P08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP08
            End Get
        End Property

        Public ReadOnly Property P09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP09
            End Get
        End Property

        Public ReadOnly Property P10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP10
            End Get
        End Property

        ''' <summary>
        ''' Cods to Vadf getters. Z_TabFiliali has a Cods column of its own, used by that table's
        ''' typed Cods property.
        ''' </summary>
        Public ReadOnly Property CodsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCods
            End Get
        End Property

        Public ReadOnly Property AtfrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAtfr
            End Get
        End Property

        Public ReadOnly Property RieuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRieu
            End Get
        End Property

        Public ReadOnly Property TidiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTidi
            End Get
        End Property

        Public ReadOnly Property FipcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFipc
            End Get
        End Property

        Public ReadOnly Property FidiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFidi
            End Get
        End Property

        Public ReadOnly Property ItdcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItdc
            End Get
        End Property

        Public ReadOnly Property ItdsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItds
            End Get
        End Property

        Public ReadOnly Property RqtcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRqtc
            End Get
        End Property

        Public ReadOnly Property VadfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVadf
            End Get
        End Property

        ''' <summary>
        ''' s59 to s65 continue the s run after the named columns.
        ''' </summary>
        Public ReadOnly Property s59Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns59
            End Get
        End Property

        Public ReadOnly Property s60Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns60
            End Get
        End Property

        Public ReadOnly Property s61Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns61
            End Get
        End Property

        Public ReadOnly Property s62Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns62
            End Get
        End Property

        Public ReadOnly Property s63Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns63
            End Get
        End Property

        Public ReadOnly Property s64Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns64
            End Get
        End Property

        Public ReadOnly Property s65Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns65
            End Get
        End Property

        ''' <summary>
        ''' Logo getter, field-backed.
        ''' </summary>
        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
            End Get
        End Property

        ''' <summary>
        ''' O11 continues the O run out of numeric order: O11, then O12 and O13 after n21, PEC and
        ''' emai1.
        ''' </summary>
        Public ReadOnly Property O11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO11
            End Get
        End Property

        ''' <summary>
        ''' sfsr getter, in lower case as it is named.
        ''' </summary>
        Public ReadOnly Property sfsrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsfsr
            End Get
        End Property

        ''' <summary>
        ''' n21 continues the n run that stopped at n20 above.
        ''' </summary>
        Public ReadOnly Property n21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn21
            End Get
        End Property

        ''' <summary>
        ''' PEC getter, all capitals as in the column name.
        ''' </summary>
        Public ReadOnly Property PECColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPEC
            End Get
        End Property

        ''' <summary>
        ''' emai1 is a different column from Emai, with its own getter.
        ''' </summary>
        Public ReadOnly Property emai1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnemai1
            End Get
        End Property

        ''' <summary>
        ''' O12 and O13 are the last column getters on G_AnaErog.
        ''' </summary>
        Public ReadOnly Property O12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO12
            End Get
        End Property

        Public ReadOnly Property O13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO13
            End Get
        End Property

        ''' <summary>
        ''' Row count of G_AnaErog. After AddG_AnaErogRow it grows by one, and after
        ''' RemoveG_AnaErogRow it shrinks by one.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Typed indexer over Rows, valid for 0 to Count - 1.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As G_AnaErogRow
            Get
                Return CType(Me.Rows(index), G_AnaErogRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed event for changes that are about to be made, with handlers receiving
        ''' G_AnaErogRowChangeEvent. It fires only where this class raises it.
        ''' </summary>
        Public Event G_AnaErogRowChanging As G_AnaErogRowChangeEventHandler

        ''' <summary>
        ''' Typed counterpart after a change, with the same handler type.
        ''' </summary>
        Public Event G_AnaErogRowChanged As G_AnaErogRowChangeEventHandler

        ''' <summary>
        ''' Typed deleting event.
        ''' </summary>
        Public Event G_AnaErogRowDeleting As G_AnaErogRowChangeEventHandler

        ''' <summary>
        ''' Typed deleted event.
        ''' </summary>
        Public Event G_AnaErogRowDeleted As G_AnaErogRowChangeEventHandler

        ''' <summary>
        ''' Adds a row made by NewG_AnaErogRow to this table. Rows.Add throws if the row already
        ''' belongs to a table or was built by a different table.
        ''' </summary>
        Public Overloads Sub AddG_AnaErogRow(ByVal row As G_AnaErogRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates a detached G_AnaErogRow with the table's schema and default values. It is not in
        ''' the table until AddG_AnaErogRow is called, so Count does not change yet.
        ''' </summary>
        Public Function NewG_AnaErogRow() As G_AnaErogRow
            ' The cast holds because NewRow goes through the NewRowFromBuilder override below.
            Return CType(Me.NewRow(), G_AnaErogRow)
        End Function

        ''' <summary>
        ''' Makes every row of this table a G_AnaErogRow, which the casts in Item and
        ''' NewG_AnaErogRow depend on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New G_AnaErogRow(builder)
        End Function

        ''' <summary>
        ''' Reports G_AnaErogRow, matching NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(G_AnaErogRow)
        End Function

        ''' <summary>
        ''' Removes the row outright, which amounts to Delete followed by AcceptChanges. An adapter
        ''' update afterwards sends no DELETE for it; use the row's Delete to have the removal
        ''' written back.
        ''' </summary>
        Public Sub RemoveG_AnaErogRow(ByVal row As G_AnaErogRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    Partial Public Class G_AnaErogRow

        ''' <summary>
        ''' Tests G_AnaErog's CodErogante for DBNull.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante on this row.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableG_AnaErog.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Writes DBNull into Rags. There is no IsRagsNull on this row, so the test goes through
        ''' DataRow.IsNull with RagsColumn.
        ''' </summary>
        Public Sub SetRagsNull()
            Me(Me.tableG_AnaErog.RagsColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Debr, Ragn, Reno and Sess pairs. Each tests or clears only its own cell.
        ''' </summary>
        Public Function IsDebrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.DebrColumn)
        End Function

        Public Sub SetDebrNull()
            Me(Me.tableG_AnaErog.DebrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRagnNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.RagnColumn)
        End Function

        Public Sub SetRagnNull()
            Me(Me.tableG_AnaErog.RagnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRenoNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.RenoColumn)
        End Function

        Public Sub SetRenoNull()
            Me(Me.tableG_AnaErog.RenoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSessNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.SessColumn)
        End Function

        Public Sub SetSessNull()
            Me(Me.tableG_AnaErog.SessColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Dnas, Cona and Prna pairs. The Is methods report only DBNull, so an empty string returns
        ''' False.
        ''' </summary>
        Public Function IsDnasNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.DnasColumn)
        End Function

        Public Sub SetDnasNull()
            Me(Me.tableG_AnaErog.DnasColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsConaNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ConaColumn)
        End Function

        Public Sub SetConaNull()
            Me(Me.tableG_AnaErog.ConaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPrnaNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.PrnaColumn)
        End Function

        Public Sub SetPrnaNull()
            Me(Me.tableG_AnaErog.PrnaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Ntel, Nfax and Emai pairs.
        ''' </summary>
        Public Function IsNtelNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.NtelColumn)
        End Function

        Public Sub SetNtelNull()
            Me(Me.tableG_AnaErog.NtelColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNfaxNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.NfaxColumn)
        End Function

        Public Sub SetNfaxNull()
            Me(Me.tableG_AnaErog.NfaxColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEmaiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.EmaiColumn)
        End Function

        Public Sub SetEmaiNull()
            Me(Me.tableG_AnaErog.EmaiColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Indi, Coap, Comu and Prov pairs, the first of three runs of four.
        ''' </summary>
        Public Function IsIndiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.IndiColumn)
        End Function

        Public Sub SetIndiNull()
            Me(Me.tableG_AnaErog.IndiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCoapNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CoapColumn)
        End Function

        Public Sub SetCoapNull()
            Me(Me.tableG_AnaErog.CoapColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsComuNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ComuColumn)
        End Function

        Public Sub SetComuNull()
            Me(Me.tableG_AnaErog.ComuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsProvNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ProvColumn)
        End Function

        Public Sub SetProvNull()
            Me(Me.tableG_AnaErog.ProvColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Indl, Capl, Coml and Prol pairs.
        ''' </summary>
        Public Function IsIndlNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.IndlColumn)
        End Function

        Public Sub SetIndlNull()
            Me(Me.tableG_AnaErog.IndlColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCaplNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CaplColumn)
        End Function

        Public Sub SetCaplNull()
            Me(Me.tableG_AnaErog.CaplColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsComlNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ComlColumn)
        End Function

        Public Sub SetComlNull()
            Me(Me.tableG_AnaErog.ComlColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsProlNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ProlColumn)
        End Function

        Public Sub SetProlNull()
            Me(Me.tableG_AnaErog.ProlColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Indf, Capf, Comf and Prof pairs.
        ''' </summary>
        Public Function IsIndfNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.IndfColumn)
        End Function

        Public Sub SetIndfNull()
            Me(Me.tableG_AnaErog.IndfColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCapfNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CapfColumn)
        End Function

        Public Sub SetCapfNull()
            Me(Me.tableG_AnaErog.CapfColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsComfNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ComfColumn)
        End Function

        Public Sub SetComfNull()
            Me(Me.tableG_AnaErog.ComfColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsProfNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ProfColumn)
        End Function

        Public Sub SetProfNull()
            Me(Me.tableG_AnaErog.ProfColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Cofr pair, followed by the lr-suffixed pairs from Cclr to Telr.
        ''' </summary>
        Public Function IsCofrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CofrColumn)
        End Function

        Public Sub SetCofrNull()
            Me(Me.tableG_AnaErog.CofrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCclrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CclrColumn)
        End Function

        Public Sub SetCclrNull()
            Me(Me.tableG_AnaErog.CclrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsColrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ColrColumn)
        End Function

        Public Sub SetColrNull()
            Me(Me.tableG_AnaErog.ColrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNolrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.NolrColumn)
        End Function

        Public Sub SetNolrNull()
            Me(Me.tableG_AnaErog.NolrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.SelrColumn)
        End Function

        Public Sub SetSelrNull()
            Me(Me.tableG_AnaErog.SelrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDnlrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.DnlrColumn)
        End Function

        Public Sub SetDnlrNull()
            Me(Me.tableG_AnaErog.DnlrColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Cnlr, Pnlr and Inlr pairs in the lr run.
        ''' </summary>
        Public Function IsCnlrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CnlrColumn)
        End Function

        Public Sub SetCnlrNull()
            Me(Me.tableG_AnaErog.CnlrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPnlrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.PnlrColumn)
        End Function

        Public Sub SetPnlrNull()
            Me(Me.tableG_AnaErog.PnlrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInlrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.InlrColumn)
        End Function

        Public Sub SetInlrNull()
            Me(Me.tableG_AnaErog.InlrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCrlrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CrlrColumn)
        End Function

        Public Sub SetCrlrNull()
            Me(Me.tableG_AnaErog.CrlrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCplrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CplrColumn)
        End Function

        Public Sub SetCplrNull()
            Me(Me.tableG_AnaErog.CplrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPrlrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.PrlrColumn)
        End Function

        Public Sub SetPrlrNull()
            Me(Me.tableG_AnaErog.PrlrColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Telr pair, which ends the lr run on this row.
        ''' </summary>
        Public Function IsTelrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.TelrColumn)
        End Function

        Public Sub SetTelrNull()
            Me(Me.tableG_AnaErog.TelrColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nagi, Tiat and Main pairs.
        ''' </summary>
        Public Function IsNagiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.NagiColumn)
        End Function

        Public Sub SetNagiNull()
            Me(Me.tableG_AnaErog.NagiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTiatNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.TiatColumn)
        End Function

        Public Sub SetTiatNull()
            Me(Me.tableG_AnaErog.TiatColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMainNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.MainColumn)
        End Function

        Public Sub SetMainNull()
            Me(Me.tableG_AnaErog.MainColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Csc1, Coau, Dmqi and Sein pairs.
        ''' </summary>
        Public Function IsCsc1Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.Csc1Column)
        End Function

        Public Sub SetCsc1Null()
            Me(Me.tableG_AnaErog.Csc1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCoauNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CoauColumn)
        End Function

        Public Sub SetCoauNull()
            Me(Me.tableG_AnaErog.CoauColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDmqiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.DmqiColumn)
        End Function

        Public Sub SetDmqiNull()
            Me(Me.tableG_AnaErog.DmqiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSeinNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.SeinColumn)
        End Function

        Public Sub SetSeinNull()
            Me(Me.tableG_AnaErog.SeinColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Csap, Cois, Stdm and Fila pairs.
        ''' </summary>
        Public Function IsCsapNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CsapColumn)
        End Function

        Public Sub SetCsapNull()
            Me(Me.tableG_AnaErog.CsapColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCoisNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CoisColumn)
        End Function

        Public Sub SetCoisNull()
            Me(Me.tableG_AnaErog.CoisColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStdmNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.StdmColumn)
        End Function

        Public Sub SetStdmNull()
            Me(Me.tableG_AnaErog.StdmColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFilaNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.FilaColumn)
        End Function

        Public Sub SetFilaNull()
            Me(Me.tableG_AnaErog.FilaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Csin, Mail, Piva and Dces pairs.
        ''' </summary>
        Public Function IsCsinNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CsinColumn)
        End Function

        Public Sub SetCsinNull()
            Me(Me.tableG_AnaErog.CsinColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMailNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.MailColumn)
        End Function

        Public Sub SetMailNull()
            Me(Me.tableG_AnaErog.MailColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPivaNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.PivaColumn)
        End Function

        Public Sub SetPivaNull()
            Me(Me.tableG_AnaErog.PivaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDcesNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.DcesColumn)
        End Function

        Public Sub SetDcesNull()
            Me(Me.tableG_AnaErog.DcesColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Rara, Rcts and Scoi pairs.
        ''' </summary>
        Public Function IsRaraNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.RaraColumn)
        End Function

        Public Sub SetRaraNull()
            Me(Me.tableG_AnaErog.RaraColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRctsNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.RctsColumn)
        End Function

        Public Sub SetRctsNull()
            Me(Me.tableG_AnaErog.RctsColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsScoiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ScoiColumn)
        End Function

        Public Sub SetScoiNull()
            Me(Me.tableG_AnaErog.ScoiColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Boll pair, capital B, distinct from Boll1's pair below.
        ''' </summary>
        Public Function IsBollNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.BollColumn)
        End Function

        Public Sub SetBollNull()
            Me(Me.tableG_AnaErog.BollColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Ct15, Crim, Inas, Iacc and Iacp pairs.
        ''' </summary>
        Public Function IsCt15Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.Ct15Column)
        End Function

        Public Sub SetCt15Null()
            Me(Me.tableG_AnaErog.Ct15Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCrimNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CrimColumn)
        End Function

        Public Sub SetCrimNull()
            Me(Me.tableG_AnaErog.CrimColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInasNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.InasColumn)
        End Function

        Public Sub SetInasNull()
            Me(Me.tableG_AnaErog.InasColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIaccNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.IaccColumn)
        End Function

        Public Sub SetIaccNull()
            Me(Me.tableG_AnaErog.IaccColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIacpNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.IacpColumn)
        End Function

        Public Sub SetIacpNull()
            Me(Me.tableG_AnaErog.IacpColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Maen, Caim, Foso, Csen and Nudi pairs.
        ''' </summary>
        Public Function IsMaenNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.MaenColumn)
        End Function

        Public Sub SetMaenNull()
            Me(Me.tableG_AnaErog.MaenColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCaimNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CaimColumn)
        End Function

        Public Sub SetCaimNull()
            Me(Me.tableG_AnaErog.CaimColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFosoNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.FosoColumn)
        End Function

        Public Sub SetFosoNull()
            Me(Me.tableG_AnaErog.FosoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCsenNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CsenColumn)
        End Function

        Public Sub SetCsenNull()
            Me(Me.tableG_AnaErog.CsenColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNudiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.NudiColumn)
        End Function

        Public Sub SetNudiNull()
            Me(Me.tableG_AnaErog.NudiColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' CDP1 to CDP17 pairs, one per numbered column. Clearing CDP3 leaves CDP1, CDP2 and CDP4
        ''' onward untouched.
        ''' </summary>
        Public Function IsCDP1Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP1Column)
        End Function

        Public Sub SetCDP1Null()
            Me(Me.tableG_AnaErog.CDP1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP2Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP2Column)
        End Function

        Public Sub SetCDP2Null()
            Me(Me.tableG_AnaErog.CDP2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP3Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP3Column)
        End Function

        Public Sub SetCDP3Null()
            Me(Me.tableG_AnaErog.CDP3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP4Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP4Column)
        End Function

        Public Sub SetCDP4Null()
            Me(Me.tableG_AnaErog.CDP4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP5Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP5Column)
        End Function

        Public Sub SetCDP5Null()
            Me(Me.tableG_AnaErog.CDP5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP6Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP6Column)
        End Function

        Public Sub SetCDP6Null()
            Me(Me.tableG_AnaErog.CDP6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP7Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP7Column)
        End Function

        Public Sub SetCDP7Null()
            Me(Me.tableG_AnaErog.CDP7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP8Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP8Column)
        End Function

        Public Sub SetCDP8Null()
            Me(Me.tableG_AnaErog.CDP8Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' CDP9 pair.
        ''' </summary>
        Public Function IsCDP9Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP9Column)
        End Function

        Public Sub SetCDP9Null()
            Me(Me.tableG_AnaErog.CDP9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP10Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP10Column)
        End Function

        Public Sub SetCDP10Null()
            Me(Me.tableG_AnaErog.CDP10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP11Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP11Column)
        End Function

        Public Sub SetCDP11Null()
            Me(Me.tableG_AnaErog.CDP11Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP12Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP12Column)
        End Function

        Public Sub SetCDP12Null()
            Me(Me.tableG_AnaErog.CDP12Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP13Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP13Column)
        End Function

        Public Sub SetCDP13Null()
            Me(Me.tableG_AnaErog.CDP13Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP14Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP14Column)
        End Function

        Public Sub SetCDP14Null()
            Me(Me.tableG_AnaErog.CDP14Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP15Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP15Column)
        End Function

        Public Sub SetCDP15Null()
            Me(Me.tableG_AnaErog.CDP15Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP16Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP16Column)
        End Function

        Public Sub SetCDP16Null()
            Me(Me.tableG_AnaErog.CDP16Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCDP17Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CDP17Column)
        End Function

        ''' <summary>
        ''' SetCDP17Null ends the CDP run.
        ''' </summary>
        Public Sub SetCDP17Null()
            Me(Me.tableG_AnaErog.CDP17Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Fiel, Cfsi, Vasl, Atti and Stat pairs.
        ''' </summary>
        Public Function IsFielNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.FielColumn)
        End Function

        Public Sub SetFielNull()
            Me(Me.tableG_AnaErog.FielColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCfsiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CfsiColumn)
        End Function

        Public Sub SetCfsiNull()
            Me(Me.tableG_AnaErog.CfsiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVaslNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.VaslColumn)
        End Function

        Public Sub SetVaslNull()
            Me(Me.tableG_AnaErog.VaslColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAttiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.AttiColumn)
        End Function

        Public Sub SetAttiNull()
            Me(Me.tableG_AnaErog.AttiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.StatColumn)
        End Function

        Public Sub SetStatNull()
            Me(Me.tableG_AnaErog.StatColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Cong, Situ, Crut, Imcr and Expr pairs.
        ''' </summary>
        Public Function IsCongNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CongColumn)
        End Function

        Public Sub SetCongNull()
            Me(Me.tableG_AnaErog.CongColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSituNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.SituColumn)
        End Function

        Public Sub SetSituNull()
            Me(Me.tableG_AnaErog.SituColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCrutNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CrutColumn)
        End Function

        Public Sub SetCrutNull()
            Me(Me.tableG_AnaErog.CrutColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsImcrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ImcrColumn)
        End Function

        Public Sub SetImcrNull()
            Me(Me.tableG_AnaErog.ImcrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsExprNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ExprColumn)
        End Function

        Public Sub SetExprNull()
            Me(Me.tableG_AnaErog.ExprColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' M7701 and M7702 pairs keep their digits in their names.
        ''' </summary>
        Public Function IsM7701Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.M7701Column)
        End Function

        Public Sub SetM7701Null()
            Me(Me.tableG_AnaErog.M7701Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsM7702Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.M7702Column)
        End Function

        Public Sub SetM7702Null()
            Me(Me.tableG_AnaErog.M7702Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Cfit, Niac, Nupr, Dapr and Atqc pairs.
        ''' </summary>
        Public Function IsCfitNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CfitColumn)
        End Function

        Public Sub SetCfitNull()
            Me(Me.tableG_AnaErog.CfitColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNiacNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.NiacColumn)
        End Function

        Public Sub SetNiacNull()
            Me(Me.tableG_AnaErog.NiacColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNuprNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.NuprColumn)
        End Function

        Public Sub SetNuprNull()
            Me(Me.tableG_AnaErog.NuprColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDaprNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.DaprColumn)
        End Function

        Public Sub SetDaprNull()
            Me(Me.tableG_AnaErog.DaprColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAtqcNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.AtqcColumn)
        End Function

        Public Sub SetAtqcNull()
            Me(Me.tableG_AnaErog.AtqcColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Cfir, Chac and Chpe pairs. Z_TabFilialiRow has typed Chac and Chpe properties, but those
        ''' read Z_TabFiliali's own columns.
        ''' </summary>
        Public Function IsCfirNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CfirColumn)
        End Function

        Public Sub SetCfirNull()
            Me(Me.tableG_AnaErog.CfirColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsChacNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ChacColumn)
        End Function

        Public Sub SetChacNull()
            Me(Me.tableG_AnaErog.ChacColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsChpeNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ChpeColumn)
        End Function

        Public Sub SetChpeNull()
            Me(Me.tableG_AnaErog.ChpeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Fpda, Fpal, Rida and Rial pairs.
        ''' </summary>
        Public Function IsFpdaNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.FpdaColumn)
        End Function

        Public Sub SetFpdaNull()
            Me(Me.tableG_AnaErog.FpdaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFpalNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.FpalColumn)
        End Function

        Public Sub SetFpalNull()
            Me(Me.tableG_AnaErog.FpalColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRidaNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.RidaColumn)
        End Function

        Public Sub SetRidaNull()
            Me(Me.tableG_AnaErog.RidaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRialNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.RialColumn)
        End Function

        Public Sub SetRialNull()
            Me(Me.tableG_AnaErog.RialColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nout, Flse, Euro and Inpd pairs.
        ''' </summary>
        Public Function IsNoutNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.NoutColumn)
        End Function

        Public Sub SetNoutNull()
            Me(Me.tableG_AnaErog.NoutColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFlseNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.FlseColumn)
        End Function

        Public Sub SetFlseNull()
            Me(Me.tableG_AnaErog.FlseColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEuroNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.EuroColumn)
        End Function

        Public Sub SetEuroNull()
            Me(Me.tableG_AnaErog.EuroColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInpdNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.InpdColumn)
        End Function

        Public Sub SetInpdNull()
            Me(Me.tableG_AnaErog.InpdColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Iss01Null to Sets58Null cover the s run. Each pair touches only its own numbered cell.
        ''' </summary>
        Public Function Iss01Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s01Column)
        End Function

        Public Sub Sets01Null()
            Me(Me.tableG_AnaErog.s01Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss02Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s02Column)
        End Function

        Public Sub Sets02Null()
            Me(Me.tableG_AnaErog.s02Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss03Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s03Column)
        End Function

        Public Sub Sets03Null()
            Me(Me.tableG_AnaErog.s03Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss04Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s04Column)
        End Function

        Public Sub Sets04Null()
            Me(Me.tableG_AnaErog.s04Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss05Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s05Column)
        End Function

        Public Sub Sets05Null()
            Me(Me.tableG_AnaErog.s05Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss06Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s06Column)
        End Function

        Public Sub Sets06Null()
            Me(Me.tableG_AnaErog.s06Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss07Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s07Column)
        End Function

        Public Sub Sets07Null()
            Me(Me.tableG_AnaErog.s07Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss08Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s08Column)
        End Function

        Public Sub Sets08Null()
            Me(Me.tableG_AnaErog.s08Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss09Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s09Column)
        End Function

        Public Sub Sets09Null()
            Me(Me.tableG_AnaErog.s09Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss10Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s10Column)
        End Function

        Public Sub Sets10Null()
            Me(Me.tableG_AnaErog.s10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss11Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s11Column)
        End Function

        Public Sub Sets11Null()
            Me(Me.tableG_AnaErog.s11Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s12 pair.
        ''' </summary>
        Public Function Iss12Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s12Column)
        End Function

        Public Sub Sets12Null()
            Me(Me.tableG_AnaErog.s12Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss13Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s13Column)
        End Function

        Public Sub Sets13Null()
            Me(Me.tableG_AnaErog.s13Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss14Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s14Column)
        End Function

        Public Sub Sets14Null()
            Me(Me.tableG_AnaErog.s14Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss15Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s15Column)
        End Function

        Public Sub Sets15Null()
            Me(Me.tableG_AnaErog.s15Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss16Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s16Column)
        End Function

        Public Sub Sets16Null()
            Me(Me.tableG_AnaErog.s16Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss17Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s17Column)
        End Function

        Public Sub Sets17Null()
            Me(Me.tableG_AnaErog.s17Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss18Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s18Column)
        End Function

        Public Sub Sets18Null()
            Me(Me.tableG_AnaErog.s18Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss19Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s19Column)
        End Function

        Public Sub Sets19Null()
            Me(Me.tableG_AnaErog.s19Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss20Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s20Column)
        End Function

        Public Sub Sets20Null()
            Me(Me.tableG_AnaErog.s20Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss21Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s21Column)
        End Function

        Public Sub Sets21Null()
            Me(Me.tableG_AnaErog.s21Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss22Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s22Column)
        End Function

        Public Sub Sets22Null()
            Me(Me.tableG_AnaErog.s22Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss23Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s23Column)
        End Function

        Public Sub Sets23Null()
            Me(Me.tableG_AnaErog.s23Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s24 pair.
        ''' </summary>
        Public Function Iss24Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s24Column)
        End Function

        Public Sub Sets24Null()
            Me(Me.tableG_AnaErog.s24Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss25Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s25Column)
        End Function

        Public Sub Sets25Null()
            Me(Me.tableG_AnaErog.s25Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss26Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s26Column)
        End Function

        Public Sub Sets26Null()
            Me(Me.tableG_AnaErog.s26Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss27Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s27Column)
        End Function

        Public Sub Sets27Null()
            Me(Me.tableG_AnaErog.s27Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss28Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s28Column)
        End Function

        Public Sub Sets28Null()
            Me(Me.tableG_AnaErog.s28Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss29Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s29Column)
        End Function

        Public Sub Sets29Null()
            Me(Me.tableG_AnaErog.s29Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss30Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s30Column)
        End Function

        Public Sub Sets30Null()
            Me(Me.tableG_AnaErog.s30Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss31Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s31Column)
        End Function

        Public Sub Sets31Null()
            Me(Me.tableG_AnaErog.s31Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss32Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s32Column)
        End Function

        Public Sub Sets32Null()
            Me(Me.tableG_AnaErog.s32Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss33Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s33Column)
        End Function

        Public Sub Sets33Null()
            Me(Me.tableG_AnaErog.s33Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss34Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s34Column)
        End Function

        Public Sub Sets34Null()
            Me(Me.tableG_AnaErog.s34Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss35Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s35Column)
        End Function

        Public Sub Sets35Null()
            Me(Me.tableG_AnaErog.s35Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss36Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s36Column)
        End Function

        Public Sub Sets36Null()
            Me(Me.tableG_AnaErog.s36Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss37Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s37Column)
        End Function

        Public Sub Sets37Null()
            Me(Me.tableG_AnaErog.s37Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss38Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s38Column)
        End Function

        Public Sub Sets38Null()
            Me(Me.tableG_AnaErog.s38Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss39Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s39Column)
        End Function

        Public Sub Sets39Null()
            Me(Me.tableG_AnaErog.s39Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s40 pair. Z_TabFilialiRow has an Iss40Null too, but it reads Z_TabFiliali's column, not
        ''' this one.
        ''' </summary>
        Public Function Iss40Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s40Column)
        End Function

        Public Sub Sets40Null()
            Me(Me.tableG_AnaErog.s40Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss41Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s41Column)
        End Function

        Public Sub Sets41Null()
            Me(Me.tableG_AnaErog.s41Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss42Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s42Column)
        End Function

        Public Sub Sets42Null()
            Me(Me.tableG_AnaErog.s42Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss43Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s43Column)
        End Function

        Public Sub Sets43Null()
            Me(Me.tableG_AnaErog.s43Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss44Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s44Column)
        End Function

        Public Sub Sets44Null()
            Me(Me.tableG_AnaErog.s44Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss45Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s45Column)
        End Function

        Public Sub Sets45Null()
            Me(Me.tableG_AnaErog.s45Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss46Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s46Column)
        End Function

        Public Sub Sets46Null()
            Me(Me.tableG_AnaErog.s46Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss47Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s47Column)
        End Function

        Public Sub Sets47Null()
            Me(Me.tableG_AnaErog.s47Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss48Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s48Column)
        End Function

        Public Sub Sets48Null()
            Me(Me.tableG_AnaErog.s48Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s49 pair.
        ''' </summary>
        Public Function Iss49Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s49Column)
        End Function

        Public Sub Sets49Null()
            Me(Me.tableG_AnaErog.s49Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss50Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s50Column)
        End Function

        Public Sub Sets50Null()
            Me(Me.tableG_AnaErog.s50Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss51Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s51Column)
        End Function

        Public Sub Sets51Null()
            Me(Me.tableG_AnaErog.s51Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss52Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s52Column)
        End Function

        Public Sub Sets52Null()
            Me(Me.tableG_AnaErog.s52Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss53Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s53Column)
        End Function

        Public Sub Sets53Null()
            Me(Me.tableG_AnaErog.s53Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss54Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s54Column)
        End Function

        Public Sub Sets54Null()
            Me(Me.tableG_AnaErog.s54Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss55Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s55Column)
        End Function

        Public Sub Sets55Null()
            Me(Me.tableG_AnaErog.s55Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss56Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s56Column)
        End Function

        Public Sub Sets56Null()
            Me(Me.tableG_AnaErog.s56Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss57Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s57Column)
        End Function

        Public Sub Sets57Null()
            Me(Me.tableG_AnaErog.s57Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s58 pair ends the first s run on this row.
        ''' </summary>
        Public Function Iss58Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s58Column)
        End Function

        Public Sub Sets58Null()
            Me(Me.tableG_AnaErog.s58Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' d01 to d10 pairs.
        ''' </summary>
        Public Function Isd01Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.d01Column)
        End Function

        Public Sub Setd01Null()
            Me(Me.tableG_AnaErog.d01Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd02Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.d02Column)
        End Function

        Public Sub Setd02Null()
            Me(Me.tableG_AnaErog.d02Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd03Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.d03Column)
        End Function

        Public Sub Setd03Null()
            Me(Me.tableG_AnaErog.d03Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd04Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.d04Column)
        End Function

        Public Sub Setd04Null()
            Me(Me.tableG_AnaErog.d04Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd05Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.d05Column)
        End Function

        Public Sub Setd05Null()
            Me(Me.tableG_AnaErog.d05Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd06Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.d06Column)
        End Function

        Public Sub Setd06Null()
            Me(Me.tableG_AnaErog.d06Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd07Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.d07Column)
        End Function

        Public Sub Setd07Null()
            Me(Me.tableG_AnaErog.d07Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd08Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.d08Column)
        End Function

        Public Sub Setd08Null()
            Me(Me.tableG_AnaErog.d08Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd09Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.d09Column)
        End Function

        Public Sub Setd09Null()
            Me(Me.tableG_AnaErog.d09Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd10Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.d10Column)
        End Function

        Public Sub Setd10Null()
            Me(Me.tableG_AnaErog.d10Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' n01 to n20 pairs. No n21 pair appears on this row even though the table has an n21
        ''' getter.
        ''' </summary>
        Public Function Isn01Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n01Column)
        End Function

        Public Sub Setn01Null()
            Me(Me.tableG_AnaErog.n01Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn02Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n02Column)
        End Function

        Public Sub Setn02Null()
            Me(Me.tableG_AnaErog.n02Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn03Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n03Column)
        End Function

        Public Sub Setn03Null()
            Me(Me.tableG_AnaErog.n03Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn04Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n04Column)
        End Function

        Public Sub Setn04Null()
            Me(Me.tableG_AnaErog.n04Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn05Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n05Column)
        End Function

        Public Sub Setn05Null()
            Me(Me.tableG_AnaErog.n05Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn06Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n06Column)
        End Function

        Public Sub Setn06Null()
            Me(Me.tableG_AnaErog.n06Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn07Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n07Column)
        End Function

        Public Sub Setn07Null()
            Me(Me.tableG_AnaErog.n07Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn08Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n08Column)
        End Function

        Public Sub Setn08Null()
            Me(Me.tableG_AnaErog.n08Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn09Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n09Column)
        End Function

        Public Sub Setn09Null()
            Me(Me.tableG_AnaErog.n09Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn10Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n10Column)
        End Function

        Public Sub Setn10Null()
            Me(Me.tableG_AnaErog.n10Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' n11 pair.
        ''' </summary>
        Public Function Isn11Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n11Column)
        End Function

        Public Sub Setn11Null()
            Me(Me.tableG_AnaErog.n11Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn12Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n12Column)
        End Function

        Public Sub Setn12Null()
            Me(Me.tableG_AnaErog.n12Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn13Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n13Column)
        End Function

        Public Sub Setn13Null()
            Me(Me.tableG_AnaErog.n13Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn14Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n14Column)
        End Function

        Public Sub Setn14Null()
            Me(Me.tableG_AnaErog.n14Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn15Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n15Column)
        End Function

        Public Sub Setn15Null()
            Me(Me.tableG_AnaErog.n15Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn16Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n16Column)
        End Function

        Public Sub Setn16Null()
            Me(Me.tableG_AnaErog.n16Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn17Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n17Column)
        End Function

        Public Sub Setn17Null()
            Me(Me.tableG_AnaErog.n17Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn18Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n18Column)
        End Function

        Public Sub Setn18Null()
            Me(Me.tableG_AnaErog.n18Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn19Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n19Column)
        End Function

        Public Sub Setn19Null()
            Me(Me.tableG_AnaErog.n19Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn20Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n20Column)
        End Function

        Public Sub Setn20Null()
            Me(Me.tableG_AnaErog.n20Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' O1 to O10 pairs.
        ''' </summary>
        Public Function IsO1Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O1Column)
        End Function

        Public Sub SetO1Null()
            Me(Me.tableG_AnaErog.O1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO2Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O2Column)
        End Function

        Public Sub SetO2Null()
            Me(Me.tableG_AnaErog.O2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO3Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O3Column)
        End Function

        Public Sub SetO3Null()
            Me(Me.tableG_AnaErog.O3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO4Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O4Column)
        End Function

        Public Sub SetO4Null()
            Me(Me.tableG_AnaErog.O4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO5Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O5Column)
        End Function

        Public Sub SetO5Null()
            Me(Me.tableG_AnaErog.O5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO6Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O6Column)
        End Function

        Public Sub SetO6Null()
            Me(Me.tableG_AnaErog.O6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO7Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O7Column)
        End Function

        Public Sub SetO7Null()
            Me(Me.tableG_AnaErog.O7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO8Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O8Column)
        End Function

        Public Sub SetO8Null()
            Me(Me.tableG_AnaErog.O8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO9Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O9Column)
        End Function

        Public Sub SetO9Null()
            Me(Me.tableG_AnaErog.O9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO10Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O10Column)
        End Function

        Public Sub SetO10Null()
            Me(Me.tableG_AnaErog.O10Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Boll1 pair, separate from Boll's.
        ''' </summary>
        Public Function IsBoll1Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.Boll1Column)
        End Function

        Public Sub SetBoll1Null()
            Me(Me.tableG_AnaErog.Boll1Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' P01 to P10 pairs.
        ''' </summary>
        Public Function IsP01Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.P01Column)
        End Function

        Public Sub SetP01Null()
            Me(Me.tableG_AnaErog.P01Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsP02Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.P02Column)
        End Function

        Public Sub SetP02Null()
            Me(Me.tableG_AnaErog.P02Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsP03Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.P03Column)
        End Function

        Public Sub SetP03Null()
            Me(Me.tableG_AnaErog.P03Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsP04Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.P04Column)
        End Function

        Public Sub SetP04Null()
            Me(Me.tableG_AnaErog.P04Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsP05Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.P05Column)
        End Function

        Public Sub SetP05Null()
            Me(Me.tableG_AnaErog.P05Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsP06Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.P06Column)
        End Function

        Public Sub SetP06Null()
            Me(Me.tableG_AnaErog.P06Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsP07Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.P07Column)
        End Function

        Public Sub SetP07Null()
            Me(Me.tableG_AnaErog.P07Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsP08Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.P08Column)
        End Function

        Public Sub SetP08Null()
            Me(Me.tableG_AnaErog.P08Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsP09Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.P09Column)
        End Function

        Public Sub SetP09Null()
            Me(Me.tableG_AnaErog.P09Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsP10Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.P10Column)
        End Function

        Public Sub SetP10Null()
            Me(Me.tableG_AnaErog.P10Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Cods, Atfr, Rieu and Tidi pairs.
        ''' </summary>
        Public Function IsCodsNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CodsColumn)
        End Function

        Public Sub SetCodsNull()
            Me(Me.tableG_AnaErog.CodsColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAtfrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.AtfrColumn)
        End Function

        Public Sub SetAtfrNull()
            Me(Me.tableG_AnaErog.AtfrColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRieuNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.RieuColumn)
        End Function

        Public Sub SetRieuNull()
            Me(Me.tableG_AnaErog.RieuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTidiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.TidiColumn)
        End Function

        Public Sub SetTidiNull()
            Me(Me.tableG_AnaErog.TidiColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Fipc, Fidi, Itdc, Itds and Rqtc pairs.
        ''' </summary>
        Public Function IsFipcNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.FipcColumn)
        End Function

        Public Sub SetFipcNull()
            Me(Me.tableG_AnaErog.FipcColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFidiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.FidiColumn)
        End Function

        Public Sub SetFidiNull()
            Me(Me.tableG_AnaErog.FidiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsItdcNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ItdcColumn)
        End Function

        Public Sub SetItdcNull()
            Me(Me.tableG_AnaErog.ItdcColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsItdsNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.ItdsColumn)
        End Function

        Public Sub SetItdsNull()
            Me(Me.tableG_AnaErog.ItdsColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRqtcNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.RqtcColumn)
        End Function

        Public Sub SetRqtcNull()
            Me(Me.tableG_AnaErog.RqtcColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Vadf pair.
        ''' </summary>
        Public Function IsVadfNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.VadfColumn)
        End Function

        Public Sub SetVadfNull()
            Me(Me.tableG_AnaErog.VadfColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s59 pair, continuing the s run after the named columns.
        ''' </summary>
        Public Function Iss59Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s59Column)
        End Function

        Public Sub Sets59Null()
            Me(Me.tableG_AnaErog.s59Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests s60 for DBNull. It is the last method on G_AnaErogRow.
        ''' </summary>
        Public Function Iss60Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s60Column)
        End Function
    End Class

    ''' <summary>
    ''' Handler signature for the four G_AnaErog row events declared on its table.
    ''' </summary>
    Public Delegate Sub G_AnaErogRowChangeEventHandler(ByVal sender As Object, ByVal e As G_AnaErogRowChangeEvent)

    ''' <summary>
    ''' Event data for a G_AnaErogRow and its DataRowAction; it is the argument type of all four
    ''' G_AnaErog table events.
    ''' </summary>
    Public Class G_AnaErogRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As G_AnaErogRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and the action as received.
        ''' </summary>
        Public Sub New(ByVal row As G_AnaErogRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As G_AnaErogRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_AnaDPDataTable

        ''' <summary>
        ''' Backing field for CodEroganteColumn. Like every column field below, it holds Nothing
        ''' until the table's column setup assigns it, and the matching getter returns whatever it
        ''' holds.
        ''' </summary>
        Private columnCodErogante As Global.System.Data.DataColumn

        ''' <summary>
        ''' Backing field for CodDipendenteColumn, read by Z_AnaDPRow's CodDipendente null pair.
        ''' </summary>
        Private columnCodDipendente As Global.System.Data.DataColumn

        ''' <summary>
        ''' Flst to Coco are single fields, each backing the getter of the same name.
        ''' </summary>
        Private columnFlst As Global.System.Data.DataColumn

        Private columnCogd As Global.System.Data.DataColumn

        Private columnNomd As Global.System.Data.DataColumn

        Private columnIndd As Global.System.Data.DataColumn

        Private columnCmre As Global.System.Data.DataColumn

        Private columnPvre As Global.System.Data.DataColumn

        Private columnCapd As Global.System.Data.DataColumn

        Private columnCoco As Global.System.Data.DataColumn

        ''' <summary>
        ''' The fields with suffix 31 mirror Indd to Coco. They are distinct columns, so one set can
        ''' be null while the other holds values.
        ''' </summary>
        Private columnIndd31 As Global.System.Data.DataColumn

        Private columnCmre31 As Global.System.Data.DataColumn

        Private columnPvre31 As Global.System.Data.DataColumn

        Private columnCapd31 As Global.System.Data.DataColumn

        Private columnCoco31 As Global.System.Data.DataColumn

        ''' <summary>
        ''' The ap-suffixed fields mirror the plain and 31 sets under a third name.
        ''' </summary>
        Private columnInddap As Global.System.Data.DataColumn

        Private columnCmreap As Global.System.Data.DataColumn

        Private columnPvreap As Global.System.Data.DataColumn

        Private columnCapdap As Global.System.Data.DataColumn

        Private columnCocoap As Global.System.Data.DataColumn

        ''' <summary>
        ''' Indd31ap to Coco31ap form the fourth set of these fields.
        ''' </summary>
        Private columnIndd31ap As Global.System.Data.DataColumn

        Private columnCmre31ap As Global.System.Data.DataColumn

        Private columnPvre31ap As Global.System.Data.DataColumn

        Private columnCapd31ap As Global.System.Data.DataColumn

        Private columnCoco31ap As Global.System.Data.DataColumn

        ''' <summary>
        ''' Cmre01as, Pvre01as and Coco01as form a three-field set, with no Indd or Capd
        ''' counterpart.
        ''' </summary>
        Private columnCmre01as As Global.System.Data.DataColumn

        Private columnPvre01as As Global.System.Data.DataColumn

        Private columnCoco01as As Global.System.Data.DataColumn

        ''' <summary>
        ''' Cmna through Maen back single getters.
        ''' </summary>
        Private columnCmna As Global.System.Data.DataColumn

        Private columnPvna As Global.System.Data.DataColumn

        Private columnCofi As Global.System.Data.DataColumn

        Private columnDoba As Global.System.Data.DataColumn

        Private columnFiba As Global.System.Data.DataColumn

        Private columnAbib As Global.System.Data.DataColumn

        Private columnCabb As Global.System.Data.DataColumn

        Private columnNuco As Global.System.Data.DataColumn

        Private columnTedi As Global.System.Data.DataColumn

        Private columnPvla As Global.System.Data.DataColumn

        Private columnCcon As Global.System.Data.DataColumn

        Private columnTcon As Global.System.Data.DataColumn

        Private columnMipa As Global.System.Data.DataColumn

        Private columnCap1 As Global.System.Data.DataColumn

        Private columnPev1 As Global.System.Data.DataColumn

        Private columnCap2 As Global.System.Data.DataColumn

        Private columnPev2 As Global.System.Data.DataColumn

        Private columnIvad As Global.System.Data.DataColumn

        ''' <summary>
        ''' Maen backs the getter that Z_AnaDPRow's IsMaenNull reads.
        ''' </summary>
        Private columnMaen As Global.System.Data.DataColumn

        ''' <summary>
        ''' Nuff through Dacf back single getters.
        ''' </summary>
        Private columnNuff As Global.System.Data.DataColumn

        Private columnNazi As Global.System.Data.DataColumn

        Private columnEnda As Global.System.Data.DataColumn

        Private columnEnal As Global.System.Data.DataColumn

        Private columnCFCF As Global.System.Data.DataColumn

        Private columnDecf As Global.System.Data.DataColumn

        Private columnNicf As Global.System.Data.DataColumn

        Private columnDacf As Global.System.Data.DataColumn

        ''' <summary>
        ''' Erco to Erdn are eleven fields sharing the Er prefix, each with its own getter.
        ''' </summary>
        Private columnErco As Global.System.Data.DataColumn

        Private columnErno As Global.System.Data.DataColumn

        Private columnErin As Global.System.Data.DataColumn

        Private columnErcr As Global.System.Data.DataColumn

        Private columnErpr As Global.System.Data.DataColumn

        Private columnErca As Global.System.Data.DataColumn

        Private columnErsx As Global.System.Data.DataColumn

        Private columnErcn As Global.System.Data.DataColumn

        Private columnErpn As Global.System.Data.DataColumn

        Private columnErcf As Global.System.Data.DataColumn

        Private columnErdn As Global.System.Data.DataColumn

        ''' <summary>
        ''' Cita and the Pcf and Pca fields back single getters.
        ''' </summary>
        Private columnCita As Global.System.Data.DataColumn

        Private columnPcf1 As Global.System.Data.DataColumn

        Private columnPcf2 As Global.System.Data.DataColumn

        Private columnPca1 As Global.System.Data.DataColumn

        Private columnPca2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' s01 to s30 back the s getters and the Iss/Sets null pairs on Z_AnaDPRow.
        ''' </summary>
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

        ''' <summary>
        ''' s20 backs s20Column.
        ''' </summary>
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

        ''' <summary>
        ''' d01 to d10 back the d getters and their row pairs.
        ''' </summary>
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

        ''' <summary>
        ''' n01 to n55 back the n getters. Getters run to n47, and row pairs only to n21.
        ''' </summary>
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

        Private columnn21 As Global.System.Data.DataColumn

        Private columnn22 As Global.System.Data.DataColumn

        Private columnn23 As Global.System.Data.DataColumn

        Private columnn24 As Global.System.Data.DataColumn

        Private columnn25 As Global.System.Data.DataColumn

        Private columnn26 As Global.System.Data.DataColumn

        Private columnn27 As Global.System.Data.DataColumn

        Private columnn28 As Global.System.Data.DataColumn

        Private columnn29 As Global.System.Data.DataColumn

        Private columnn30 As Global.System.Data.DataColumn

        ''' <summary>
        ''' n31 backs n31Column.
        ''' </summary>
        Private columnn31 As Global.System.Data.DataColumn

        Private columnn32 As Global.System.Data.DataColumn

        Private columnn33 As Global.System.Data.DataColumn

        Private columnn34 As Global.System.Data.DataColumn

        Private columnn35 As Global.System.Data.DataColumn

        Private columnn36 As Global.System.Data.DataColumn

        Private columnn37 As Global.System.Data.DataColumn

        Private columnn38 As Global.System.Data.DataColumn

        Private columnn39 As Global.System.Data.DataColumn

        Private columnn40 As Global.System.Data.DataColumn

        Private columnn41 As Global.System.Data.DataColumn

        Private columnn42 As Global.System.Data.DataColumn

        Private columnn43 As Global.System.Data.DataColumn

        Private columnn44 As Global.System.Data.DataColumn

        Private columnn45 As Global.System.Data.DataColumn

        Private columnn46 As Global.System.Data.DataColumn

        Private columnn47 As Global.System.Data.DataColumn

        Private columnn48 As Global.System.Data.DataColumn

        Private columnn49 As Global.System.Data.DataColumn

        ''' <summary>
        ''' n50 backs no getter among those declared here.
        ''' </summary>
        Private columnn50 As Global.System.Data.DataColumn

        Private columnn51 As Global.System.Data.DataColumn

        Private columnn52 As Global.System.Data.DataColumn

        Private columnn53 As Global.System.Data.DataColumn

        Private columnn54 As Global.System.Data.DataColumn

        Private columnn55 As Global.System.Data.DataColumn

        ''' <summary>
        ''' O1 to O5 back the O getters. O6 comes after Numa.
        ''' </summary>
        Private columnO1 As Global.System.Data.DataColumn

        Private columnO2 As Global.System.Data.DataColumn

        Private columnO3 As Global.System.Data.DataColumn

        Private columnO4 As Global.System.Data.DataColumn

        Private columnO5 As Global.System.Data.DataColumn

        ''' <summary>
        ''' M1 and M2 are two more column fields.
        ''' </summary>
        Private columnM1 As Global.System.Data.DataColumn

        Private columnM2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Numa backs its column; O6 follows and backs the column that IsO6Null reads.
        ''' </summary>
        Private columnNuma As Global.System.Data.DataColumn

        Private columnO6 As Global.System.Data.DataColumn

        ''' <summary>
        ''' s31 to s33 continue the s fields after O6. Z_AnaDPRow has pairs for all three.
        ''' </summary>
        Private columns31 As Global.System.Data.DataColumn

        Private columns32 As Global.System.Data.DataColumn

        Private columns33 As Global.System.Data.DataColumn

        ''' <summary>
        ''' cono, in lower case, is the last column field on this table.
        ''' </summary>
        Private columncono As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds a stand-alone Z_AnaDP table, bracketing InitClass with BeginInit and EndInit.
        ''' </summary>
        Public Sub New()
            Me.TableName = "Z_AnaDP"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copy constructor; the source table must already be in a DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            ' The schema options pass over only when they differ from the DataSet's, as in the
            ' other copy constructors.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity copy over unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Returns columnCodErogante, Nothing if it was never bound.
        ''' </summary>
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property

        ''' <summary>
        ''' Returns columnCodDipendente for the row's CodDipendente pair.
        ''' </summary>
        Public ReadOnly Property CodDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDipendente
            End Get
        End Property

        ''' <summary>
        ''' Flst getter, field-backed.
        ''' </summary>
        Public ReadOnly Property FlstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlst
            End Get
        End Property

        ''' <summary>
        ''' Cogd and Nomd getters.
        ''' </summary>
        Public ReadOnly Property CogdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCogd
            End Get
        End Property

        Public ReadOnly Property NomdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomd
            End Get
        End Property

        ''' <summary>
        ''' Indd, Cmre, Pvre, Capd and Coco make the first five-getter set. The 31, ap and 31ap sets
        ''' repeat this shape with their own columns.
        ''' </summary>
        Public ReadOnly Property InddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndd
            End Get
        End Property

        Public ReadOnly Property CmreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCmre
            End Get
        End Property

        Public ReadOnly Property PvreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPvre
            End Get
        End Property

        Public ReadOnly Property CapdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapd
            End Get
        End Property

        Public ReadOnly Property CocoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoco
            End Get
        End Property

        ''' <summary>
        ''' The Indd31 set of getters.
        ''' </summary>
        Public ReadOnly Property Indd31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndd31
            End Get
        End Property

        Public ReadOnly Property Cmre31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCmre31
            End Get
        End Property

        Public ReadOnly Property Pvre31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPvre31
            End Get
        End Property

        Public ReadOnly Property Capd31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapd31
            End Get
        End Property

        Public ReadOnly Property Coco31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoco31
            End Get
        End Property

        ''' <summary>
        ''' The Inddap set of getters.
        ''' </summary>
        Public ReadOnly Property InddapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInddap
            End Get
        End Property

        Public ReadOnly Property CmreapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCmreap
            End Get
        End Property

        Public ReadOnly Property PvreapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPvreap
            End Get
        End Property

        Public ReadOnly Property CapdapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapdap
            End Get
        End Property

        Public ReadOnly Property CocoapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCocoap
            End Get
        End Property

        ''' <summary>
        ''' The Indd31ap set of getters.
        ''' </summary>
        Public ReadOnly Property Indd31apColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndd31ap
            End Get
        End Property

        Public ReadOnly Property Cmre31apColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCmre31ap
            End Get
        End Property

        Public ReadOnly Property Pvre31apColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPvre31ap
            End Get
        End Property

        Public ReadOnly Property Capd31apColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapd31ap
            End Get
        End Property

        Public ReadOnly Property Coco31apColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoco31ap
            End Get
        End Property

        ''' <summary>
        ''' The three 01as getters.
        ''' </summary>
        Public ReadOnly Property Cmre01asColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCmre01as
            End Get
        End Property

        Public ReadOnly Property Pvre01asColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPvre01as
            End Get
        End Property

        Public ReadOnly Property Coco01asColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoco01as
            End Get
        End Property

        ''' <summary>
        ''' Cmna and Pvna getters.
        ''' </summary>
        Public ReadOnly Property CmnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCmna
            End Get
        End Property

        Public ReadOnly Property PvnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPvna
            End Get
        End Property

        ''' <summary>
        ''' Cofi through Nuco getters.
        ''' </summary>
        Public ReadOnly Property CofiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCofi
            End Get
        End Property

        Public ReadOnly Property DobaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoba
            End Get
        End Property

        Public ReadOnly Property FibaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFiba
            End Get
        End Property

        Public ReadOnly Property AbibColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbib
            End Get
        End Property

        Public ReadOnly Property CabbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabb
            End Get
        End Property

        Public ReadOnly Property NucoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNuco
            End Get
        End Property

        ''' <summary>
        ''' Tedi, Pvla, Ccon, Tcon and Mipa getters.
        ''' </summary>
        Public ReadOnly Property TediColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTedi
            End Get
        End Property

        Public ReadOnly Property PvlaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPvla
            End Get
        End Property

        Public ReadOnly Property CconColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCcon
            End Get
        End Property

        Public ReadOnly Property TconColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTcon
            End Get
        End Property

        Public ReadOnly Property MipaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMipa
            End Get
        End Property

        ''' <summary>
        ''' Cap1, Pev1, Cap2 and Pev2 getters alternate by their numbers.
        ''' </summary>
        Public ReadOnly Property Cap1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCap1
            End Get
        End Property

        Public ReadOnly Property Pev1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPev1
            End Get
        End Property

        Public ReadOnly Property Cap2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCap2
            End Get
        End Property

        Public ReadOnly Property Pev2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPev2
            End Get
        End Property

        ''' <summary>
        ''' Ivad getter.
        ''' </summary>
        Public ReadOnly Property IvadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIvad
            End Get
        End Property

        ''' <summary>
        ''' Maen getter, used by IsMaenNull and SetMaenNull on Z_AnaDPRow. G_AnaErog's Maen is a
        ''' separate column.
        ''' </summary>
        Public ReadOnly Property MaenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaen
            End Get
        End Property

        ''' <summary>
        ''' Nuff through Dacf getters.
        ''' </summary>
        Public ReadOnly Property NuffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNuff
            End Get
        End Property

        Public ReadOnly Property NaziColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNazi
            End Get
        End Property

        Public ReadOnly Property EndaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnda
            End Get
        End Property

        Public ReadOnly Property EnalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnal
            End Get
        End Property

        Public ReadOnly Property CFCFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCFCF
            End Get
        End Property

        Public ReadOnly Property DecfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecf
            End Get
        End Property

        Public ReadOnly Property NicfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNicf
            End Get
        End Property

        Public ReadOnly Property DacfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDacf
            End Get
        End Property

        ''' <summary>
        ''' Erco to Erdn getters, the eleven Er-prefixed columns.
        ''' </summary>
        Public ReadOnly Property ErcoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErco
            End Get
        End Property

        Public ReadOnly Property ErnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErno
            End Get
        End Property

        Public ReadOnly Property ErinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErin
            End Get
        End Property

        Public ReadOnly Property ErcrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErcr
            End Get
        End Property

        Public ReadOnly Property ErprColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErpr
            End Get
        End Property

        Public ReadOnly Property ErcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErca
            End Get
        End Property

        Public ReadOnly Property ErsxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErsx
            End Get
        End Property

        Public ReadOnly Property ErcnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErcn
            End Get
        End Property

        Public ReadOnly Property ErpnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErpn
            End Get
        End Property

        Public ReadOnly Property ErcfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErcf
            End Get
        End Property

        Public ReadOnly Property ErdnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErdn
            End Get
        End Property

        ''' <summary>
        ''' Cita getter.
        ''' </summary>
        Public ReadOnly Property CitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCita
            End Get
        End Property

        ''' <summary>
        ''' Pcf1, Pcf2, Pca1 and Pca2 getters.
        ''' </summary>
        Public ReadOnly Property Pcf1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPcf1
            End Get
        End Property

        Public ReadOnly Property Pcf2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPcf2
            End Get
        End Property

        Public ReadOnly Property Pca1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPca1
            End Get
        End Property

        Public ReadOnly Property Pca2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPca2
            End Get
        End Property

        ''' <summary>
        ''' s01 to s30 getters. s31 to s33 have fields and row pairs but no getter among these.
        ''' </summary>
        Public ReadOnly Property s01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns01
            End Get
        End Property

        Public ReadOnly Property s02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns02
            End Get
        End Property

        Public ReadOnly Property s03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns03
            End Get
        End Property

        Public ReadOnly Property s04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns04
            End Get
        End Property

        Public ReadOnly Property s05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns05
            End Get
        End Property

        Public ReadOnly Property s06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns06
            End Get
        End Property

        Public ReadOnly Property s07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns07
            End Get
        End Property

        Public ReadOnly Property s08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns08
            End Get
        End Property

        Public ReadOnly Property s09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns09
            End Get
        End Property

        Public ReadOnly Property s10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns10
            End Get
        End Property

        Public ReadOnly Property s11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns11
            End Get
        End Property

        Public ReadOnly Property s12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns12
            End Get
        End Property

        Public ReadOnly Property s13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns13
            End Get
        End Property

        Public ReadOnly Property s14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns14
            End Get
        End Property

        ''' <summary>
        ''' s15 getter.
        ''' </summary>
        Public ReadOnly Property s15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns15
            End Get
        End Property

        Public ReadOnly Property s16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns16
            End Get
        End Property

        Public ReadOnly Property s17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns17
            End Get
        End Property

        Public ReadOnly Property s18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns18
            End Get
        End Property

        Public ReadOnly Property s19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns19
            End Get
        End Property

        Public ReadOnly Property s20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns20
            End Get
        End Property

        Public ReadOnly Property s21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns21
            End Get
        End Property

        Public ReadOnly Property s22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns22
            End Get
        End Property

        Public ReadOnly Property s23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns23
            End Get
        End Property

        Public ReadOnly Property s24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns24
            End Get
        End Property

        Public ReadOnly Property s25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns25
            End Get
        End Property

        Public ReadOnly Property s26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns26
            End Get
        End Property

        Public ReadOnly Property s27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns27
            End Get
        End Property

        Public ReadOnly Property s28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns28
            End Get
        End Property

        Public ReadOnly Property s29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns29
            End Get
        End Property

        ''' <summary>
        ''' s30 ends the s getters.
        ''' </summary>
        Public ReadOnly Property s30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns30
            End Get
        End Property

        ''' <summary>
        ''' d01 to d10 getters.
        ''' </summary>
        Public ReadOnly Property d01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd01
            End Get
        End Property

        Public ReadOnly Property d02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd02
            End Get
        End Property

        Public ReadOnly Property d03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd03
            End Get
        End Property

        Public ReadOnly Property d04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd04
            End Get
        End Property

        Public ReadOnly Property d05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd05
            End Get
        End Property

        Public ReadOnly Property d06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd06
            End Get
        End Property

        Public ReadOnly Property d07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd07
            End Get
        End Property

        Public ReadOnly Property d08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd08
            End Get
        End Property

        Public ReadOnly Property d09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd09
            End Get
        End Property

        Public ReadOnly Property d10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd10
            End Get
        End Property

        ''' <summary>
        ''' n01 onward getters, running to n47.
        ''' </summary>
        Public ReadOnly Property n01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn01
            End Get
        End Property

        Public ReadOnly Property n02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn02
            End Get
        End Property

        Public ReadOnly Property n03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn03
            End Get
        End Property

        Public ReadOnly Property n04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn04
            End Get
        End Property

        Public ReadOnly Property n05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn05
            End Get
        End Property

        Public ReadOnly Property n06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn06
            End Get
        End Property

        Public ReadOnly Property n07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn07
            End Get
        End Property

        Public ReadOnly Property n08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn08
            End Get
        End Property

        Public ReadOnly Property n09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn09
            End Get
        End Property

        Public ReadOnly Property n10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn10
            End Get
        End Property

        ''' <summary>
        ''' n11 getter.
        ''' </summary>
        Public ReadOnly Property n11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn11
            End Get
        End Property

        Public ReadOnly Property n12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn12
            End Get
        End Property

        Public ReadOnly Property n13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn13
            End Get
        End Property

        Public ReadOnly Property n14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn14
            End Get
        End Property

        Public ReadOnly Property n15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn15
            End Get
        End Property

        Public ReadOnly Property n16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn16
            End Get
        End Property

        Public ReadOnly Property n17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn17
            End Get
        End Property

        Public ReadOnly Property n18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn18
            End Get
        End Property

        Public ReadOnly Property n19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn19
            End Get
        End Property

        Public ReadOnly Property n20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn20
            End Get
        End Property

        ''' <summary>
        ''' n21 getter. It is the last n column with a null pair on Z_AnaDPRow.
        ''' </summary>
        Public ReadOnly Property n21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn21
            End Get
        End Property

        Public ReadOnly Property n22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn22
            End Get
        End Property

        Public ReadOnly Property n23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn23
            End Get
        End Property

        Public ReadOnly Property n24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn24
            End Get
        End Property

        Public ReadOnly Property n25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn25
            End Get
        End Property

        Public ReadOnly Property n26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn26
            End Get
        End Property

        Public ReadOnly Property n27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn27
            End Get
        End Property

        Public ReadOnly Property n28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn28
            End Get
        End Property

        Public ReadOnly Property n29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn29
            End Get
        End Property

        Public ReadOnly Property n30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn30
            End Get
        End Property

        ''' <summary>
        ''' n31 getter.
        ''' </summary>
        Public ReadOnly Property n31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn31
            End Get
        End Property

        Public ReadOnly Property n32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn32
            End Get
        End Property

        Public ReadOnly Property n33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn33
            End Get
        End Property

        Public ReadOnly Property n34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn34
            End Get
        End Property

        Public ReadOnly Property n35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn35
            End Get
        End Property

        Public ReadOnly Property n36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn36
            End Get
        End Property

        Public ReadOnly Property n37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn37
            End Get
        End Property

        Public ReadOnly Property n38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn38
            End Get
        End Property

        Public ReadOnly Property n39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn39
            End Get
        End Property

        Public ReadOnly Property n40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn40
            End Get
        End Property

        Public ReadOnly Property n41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn41
            End Get
        End Property

        Public ReadOnly Property n42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn42
            End Get
        End Property

        Public ReadOnly Property n43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn43
            End Get
        End Property

        Public ReadOnly Property n44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn44
            End Get
        End Property

        Public ReadOnly Property n45Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn45
            End Get
        End Property

        Public ReadOnly Property n46Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn46
            End Get
        End Property

        ''' <summary>
        ''' n47 is the last getter on Z_AnaDP.
        ''' </summary>
        Public ReadOnly Property n47Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn47
            End Get
        End Property
    End Class

    Partial Public Class Z_AnaDPRow

        ''' <summary>
        ''' Tests Z_AnaDP's CodErogante for DBNull.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_AnaDP.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests CodDipendente for DBNull.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Clears CodDipendente.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableZ_AnaDP.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Maen for DBNull through MaenColumn.
        ''' </summary>
        Public Function IsMaenNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.MaenColumn)
        End Function

        ''' <summary>
        ''' Clears Maen.
        ''' </summary>
        Public Sub SetMaenNull()
            Me(Me.tableZ_AnaDP.MaenColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s01 to s30 pairs. Each reads its getter on tableZ_AnaDP, so an unbound field makes its
        ''' pair fail.
        ''' </summary>
        Public Function Iss01Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s01Column)
        End Function

        Public Sub Sets01Null()
            Me(Me.tableZ_AnaDP.s01Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss02Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s02Column)
        End Function

        Public Sub Sets02Null()
            Me(Me.tableZ_AnaDP.s02Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss03Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s03Column)
        End Function

        Public Sub Sets03Null()
            Me(Me.tableZ_AnaDP.s03Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss04Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s04Column)
        End Function

        Public Sub Sets04Null()
            Me(Me.tableZ_AnaDP.s04Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss05Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s05Column)
        End Function

        Public Sub Sets05Null()
            Me(Me.tableZ_AnaDP.s05Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss06Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s06Column)
        End Function

        Public Sub Sets06Null()
            Me(Me.tableZ_AnaDP.s06Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss07Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s07Column)
        End Function

        Public Sub Sets07Null()
            Me(Me.tableZ_AnaDP.s07Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss08Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s08Column)
        End Function

        Public Sub Sets08Null()
            Me(Me.tableZ_AnaDP.s08Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss09Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s09Column)
        End Function

        Public Sub Sets09Null()
            Me(Me.tableZ_AnaDP.s09Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss10Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s10Column)
        End Function

        Public Sub Sets10Null()
            Me(Me.tableZ_AnaDP.s10Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s11 pair.
        ''' </summary>
        Public Function Iss11Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s11Column)
        End Function

        Public Sub Sets11Null()
            Me(Me.tableZ_AnaDP.s11Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss12Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s12Column)
        End Function

        Public Sub Sets12Null()
            Me(Me.tableZ_AnaDP.s12Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss13Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s13Column)
        End Function

        Public Sub Sets13Null()
            Me(Me.tableZ_AnaDP.s13Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss14Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s14Column)
        End Function

        Public Sub Sets14Null()
            Me(Me.tableZ_AnaDP.s14Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss15Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s15Column)
        End Function

        Public Sub Sets15Null()
            Me(Me.tableZ_AnaDP.s15Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss16Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s16Column)
        End Function

        Public Sub Sets16Null()
            Me(Me.tableZ_AnaDP.s16Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss17Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s17Column)
        End Function

        Public Sub Sets17Null()
            Me(Me.tableZ_AnaDP.s17Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss18Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s18Column)
        End Function

        Public Sub Sets18Null()
            Me(Me.tableZ_AnaDP.s18Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss19Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s19Column)
        End Function

        Public Sub Sets19Null()
            Me(Me.tableZ_AnaDP.s19Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss20Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s20Column)
        End Function

        Public Sub Sets20Null()
            Me(Me.tableZ_AnaDP.s20Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s21 pair.
        ''' </summary>
        Public Function Iss21Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s21Column)
        End Function

        Public Sub Sets21Null()
            Me(Me.tableZ_AnaDP.s21Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss22Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s22Column)
        End Function

        Public Sub Sets22Null()
            Me(Me.tableZ_AnaDP.s22Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss23Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s23Column)
        End Function

        Public Sub Sets23Null()
            Me(Me.tableZ_AnaDP.s23Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss24Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s24Column)
        End Function

        Public Sub Sets24Null()
            Me(Me.tableZ_AnaDP.s24Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss25Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s25Column)
        End Function

        Public Sub Sets25Null()
            Me(Me.tableZ_AnaDP.s25Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss26Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s26Column)
        End Function

        Public Sub Sets26Null()
            Me(Me.tableZ_AnaDP.s26Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss27Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s27Column)
        End Function

        Public Sub Sets27Null()
            Me(Me.tableZ_AnaDP.s27Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss28Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s28Column)
        End Function

        Public Sub Sets28Null()
            Me(Me.tableZ_AnaDP.s28Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss29Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s29Column)
        End Function

        Public Sub Sets29Null()
            Me(Me.tableZ_AnaDP.s29Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s30 pair ends the first s run on this row.
        ''' </summary>
        Public Function Iss30Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s30Column)
        End Function

        Public Sub Sets30Null()
            Me(Me.tableZ_AnaDP.s30Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' d01 to d10 pairs.
        ''' </summary>
        Public Function Isd01Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.d01Column)
        End Function

        Public Sub Setd01Null()
            Me(Me.tableZ_AnaDP.d01Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd02Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.d02Column)
        End Function

        Public Sub Setd02Null()
            Me(Me.tableZ_AnaDP.d02Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd03Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.d03Column)
        End Function

        Public Sub Setd03Null()
            Me(Me.tableZ_AnaDP.d03Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd04Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.d04Column)
        End Function

        Public Sub Setd04Null()
            Me(Me.tableZ_AnaDP.d04Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd05Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.d05Column)
        End Function

        Public Sub Setd05Null()
            Me(Me.tableZ_AnaDP.d05Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd06Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.d06Column)
        End Function

        Public Sub Setd06Null()
            Me(Me.tableZ_AnaDP.d06Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd07Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.d07Column)
        End Function

        Public Sub Setd07Null()
            Me(Me.tableZ_AnaDP.d07Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd08Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.d08Column)
        End Function

        Public Sub Setd08Null()
            Me(Me.tableZ_AnaDP.d08Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd09Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.d09Column)
        End Function

        Public Sub Setd09Null()
            Me(Me.tableZ_AnaDP.d09Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isd10Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.d10Column)
        End Function

        Public Sub Setd10Null()
            Me(Me.tableZ_AnaDP.d10Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' n01 to n21 pairs.
        ''' </summary>
        Public Function Isn01Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n01Column)
        End Function

        Public Sub Setn01Null()
            Me(Me.tableZ_AnaDP.n01Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn02Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n02Column)
        End Function

        Public Sub Setn02Null()
            Me(Me.tableZ_AnaDP.n02Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn03Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n03Column)
        End Function

        Public Sub Setn03Null()
            Me(Me.tableZ_AnaDP.n03Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn04Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n04Column)
        End Function

        Public Sub Setn04Null()
            Me(Me.tableZ_AnaDP.n04Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn05Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n05Column)
        End Function

        Public Sub Setn05Null()
            Me(Me.tableZ_AnaDP.n05Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn06Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n06Column)
        End Function

        Public Sub Setn06Null()
            Me(Me.tableZ_AnaDP.n06Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn07Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n07Column)
        End Function

        Public Sub Setn07Null()
            Me(Me.tableZ_AnaDP.n07Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn08Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n08Column)
        End Function

        Public Sub Setn08Null()
            Me(Me.tableZ_AnaDP.n08Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn09Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n09Column)
        End Function

        Public Sub Setn09Null()
            Me(Me.tableZ_AnaDP.n09Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn10Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n10Column)
        End Function

        Public Sub Setn10Null()
            Me(Me.tableZ_AnaDP.n10Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' n11 pair.
        ''' </summary>
        Public Function Isn11Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n11Column)
        End Function

        Public Sub Setn11Null()
            Me(Me.tableZ_AnaDP.n11Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn12Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n12Column)
        End Function

        Public Sub Setn12Null()
            Me(Me.tableZ_AnaDP.n12Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn13Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n13Column)
        End Function

        Public Sub Setn13Null()
            Me(Me.tableZ_AnaDP.n13Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn14Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n14Column)
        End Function

        Public Sub Setn14Null()
            Me(Me.tableZ_AnaDP.n14Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn15Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n15Column)
        End Function

        Public Sub Setn15Null()
            Me(Me.tableZ_AnaDP.n15Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn16Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n16Column)
        End Function

        Public Sub Setn16Null()
            Me(Me.tableZ_AnaDP.n16Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn17Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n17Column)
        End Function

        Public Sub Setn17Null()
            Me(Me.tableZ_AnaDP.n17Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn18Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n18Column)
        End Function

        Public Sub Setn18Null()
            Me(Me.tableZ_AnaDP.n18Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn19Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n19Column)
        End Function

        Public Sub Setn19Null()
            Me(Me.tableZ_AnaDP.n19Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isn20Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n20Column)
        End Function

        Public Sub Setn20Null()
            Me(Me.tableZ_AnaDP.n20Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' n21 pair, the last n pair on this row.
        ''' </summary>
        Public Function Isn21Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.n21Column)
        End Function

        Public Sub Setn21Null()
            Me(Me.tableZ_AnaDP.n21Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' O1 to O6 pairs.
        ''' </summary>
        Public Function IsO1Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.O1Column)
        End Function

        Public Sub SetO1Null()
            Me(Me.tableZ_AnaDP.O1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO2Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.O2Column)
        End Function

        Public Sub SetO2Null()
            Me(Me.tableZ_AnaDP.O2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO3Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.O3Column)
        End Function

        Public Sub SetO3Null()
            Me(Me.tableZ_AnaDP.O3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO4Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.O4Column)
        End Function

        Public Sub SetO4Null()
            Me(Me.tableZ_AnaDP.O4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsO5Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.O5Column)
        End Function

        Public Sub SetO5Null()
            Me(Me.tableZ_AnaDP.O5Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' O6 pair. Its column field is declared after Numa.
        ''' </summary>
        Public Function IsO6Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.O6Column)
        End Function

        Public Sub SetO6Null()
            Me(Me.tableZ_AnaDP.O6Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' s31 to s33 pairs, continuing the s run after the O pairs.
        ''' </summary>
        Public Function Iss31Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s31Column)
        End Function

        Public Sub Sets31Null()
            Me(Me.tableZ_AnaDP.s31Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss32Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s32Column)
        End Function

        Public Sub Sets32Null()
            Me(Me.tableZ_AnaDP.s32Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iss33Null() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.s33Column)
        End Function

        ''' <summary>
        ''' Clears s33, the last method on Z_AnaDPRow.
        ''' </summary>
        Public Sub Sets33Null()
            Me(Me.tableZ_AnaDP.s33Column) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_AnaDP row change events.
    ''' </summary>
    Public Delegate Sub Z_AnaDPRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_AnaDPRowChangeEvent)

    ''' <summary>
    ''' Event data for a Z_AnaDPRow and its action.
    ''' </summary>
    Public Class Z_AnaDPRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_AnaDPRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both values.
        ''' </summary>
        Public Sub New(ByVal row As Z_AnaDPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_AnaDPRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Z_AnaDP1Row
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning Z_AnaDP1 table, cached once in the constructor.
        ''' </summary>
        Private tableZ_AnaDP1 As Z_AnaDP1DataTable

        ''' <summary>
        ''' Built through the table's row builder. The cast below fails for a row of any other
        ''' table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_AnaDP1 = CType(Me.Table, Z_AnaDP1DataTable)
        End Sub

        ''' <summary>
        ''' Typed CodDipendente. A DBNull cell makes the Integer conversion throw.
        ''' </summary>
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableZ_AnaDP1.CodDipendenteColumn), Integer)
            End Get
            Set
                Me(Me.tableZ_AnaDP1.CodDipendenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The guard before reading CodDipendente.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP1.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Clears CodDipendente.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableZ_AnaDP1.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' CoNo as text, with no null pair, so tests on it go through DataRow.IsNull with
        ''' CoNoColumn.
        ''' </summary>
        Public Property CoNo() As String
            Get
                Return CType(Me(Me.tableZ_AnaDP1.CoNoColumn), String)
            End Get
            Set
                Me(Me.tableZ_AnaDP1.CoNoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Typed CodErogante, with the same Integer contract as CodDipendente.
        ''' </summary>
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_AnaDP1.CodEroganteColumn), Integer)
            End Get
            Set
                Me(Me.tableZ_AnaDP1.CodEroganteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The guard before reading CodErogante.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP1.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_AnaDP1.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for Z_AnaDP1 row change events.
    ''' </summary>
    Public Delegate Sub Z_AnaDP1RowChangeEventHandler(ByVal sender As Object, ByVal e As Z_AnaDP1RowChangeEvent)

    ''' <summary>
    ''' Event data for a Z_AnaDP1Row and its action.
    ''' </summary>
    Public Class Z_AnaDP1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_AnaDP1Row

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Keeps both arguments as given.
        ''' </summary>
        Public Sub New(ByVal row As Z_AnaDP1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Z_AnaDP1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class P_GesPresenzeLUDataTable

        ''' <summary>
        ''' Builds a stand-alone P_GesPresenzeLU table, with InitClass between BeginInit and
        ''' EndInit.
        ''' </summary>
        Public Sub New()
            Me.TableName = "P_GesPresenzeLU"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copy constructor; table.DataSet must not be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale copies only when its name differs from the DataSet's.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity copy directly.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' CodErogante getter, which the typed CodErogante property reads through.
        ''' </summary>
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property

        ''' <summary>
        ''' Peri getter, used by the typed Peri property.
        ''' </summary>
        Public ReadOnly Property PeriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeri
            End Get
        End Property

        ''' <summary>
        ''' CodDipendente getter.
        ''' </summary>
        Public ReadOnly Property CodDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDipendente
            End Get
        End Property

        ''' <summary>
        ''' Codi getter, backing the Integer Codi property.
        ''' </summary>
        Public ReadOnly Property CodiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodi
            End Get
        End Property

        ''' <summary>
        ''' tVmor and tVmgg getters, backing Single properties on the row.
        ''' </summary>
        Public ReadOnly Property tVmorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntVmor
            End Get
        End Property

        Public ReadOnly Property tVmggColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntVmgg
            End Get
        End Property

        ''' <summary>
        ''' g01 to g31 are one getter per numbered column. Only g01 has a typed row property here;
        ''' the others are reached by indexing with these getters.
        ''' </summary>
        Public ReadOnly Property g01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng01
            End Get
        End Property

        Public ReadOnly Property g02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng02
            End Get
        End Property

        Public ReadOnly Property g03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng03
            End Get
        End Property

        Public ReadOnly Property g04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng04
            End Get
        End Property

        Public ReadOnly Property g05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng05
            End Get
        End Property

        Public ReadOnly Property g06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng06
            End Get
        End Property

        Public ReadOnly Property g07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng07
            End Get
        End Property

        Public ReadOnly Property g08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng08
            End Get
        End Property

        Public ReadOnly Property g09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng09
            End Get
        End Property

        Public ReadOnly Property g10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng10
            End Get
        End Property

        Public ReadOnly Property g11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng11
            End Get
        End Property

        Public ReadOnly Property g12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng12
            End Get
        End Property

        Public ReadOnly Property g13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng13
            End Get
        End Property

        Public ReadOnly Property g14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng14
            End Get
        End Property

        Public ReadOnly Property g15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng15
            End Get
        End Property

        ''' <summary>
        ''' g16 getter.
        ''' </summary>
        Public ReadOnly Property g16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng16
            End Get
        End Property

        Public ReadOnly Property g17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng17
            End Get
        End Property

        Public ReadOnly Property g18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng18
            End Get
        End Property

        Public ReadOnly Property g19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng19
            End Get
        End Property

        Public ReadOnly Property g20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng20
            End Get
        End Property

        Public ReadOnly Property g21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng21
            End Get
        End Property

        Public ReadOnly Property g22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng22
            End Get
        End Property

        Public ReadOnly Property g23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng23
            End Get
        End Property

        Public ReadOnly Property g24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng24
            End Get
        End Property

        Public ReadOnly Property g25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng25
            End Get
        End Property

        Public ReadOnly Property g26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng26
            End Get
        End Property

        Public ReadOnly Property g27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng27
            End Get
        End Property

        Public ReadOnly Property g28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng28
            End Get
        End Property

        Public ReadOnly Property g29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng29
            End Get
        End Property

        Public ReadOnly Property g30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng30
            End Get
        End Property

        ''' <summary>
        ''' g31 ends the g getters.
        ''' </summary>
        Public ReadOnly Property g31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columng31
            End Get
        End Property

        ''' <summary>
        ''' Cofi, Blocco and Descrizione getters follow the g columns.
        ''' </summary>
        Public ReadOnly Property CofiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCofi
            End Get
        End Property

        Public ReadOnly Property BloccoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBlocco
            End Get
        End Property

        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Row count of P_GesPresenzeLU.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Typed indexer; an index outside 0 to Count - 1 throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As P_GesPresenzeLURow
            Get
                Return CType(Me.Rows(index), P_GesPresenzeLURow)
            End Get
        End Property

        ''' <summary>
        ''' Typed changing event. Handlers receive P_GesPresenzeLURowChangeEvent.
        ''' </summary>
        Public Event P_GesPresenzeLURowChanging As P_GesPresenzeLURowChangeEventHandler

        ''' <summary>
        ''' Typed changed event.
        ''' </summary>
        Public Event P_GesPresenzeLURowChanged As P_GesPresenzeLURowChangeEventHandler

        ''' <summary>
        ''' Typed deleting event.
        ''' </summary>
        Public Event P_GesPresenzeLURowDeleting As P_GesPresenzeLURowChangeEventHandler

        ''' <summary>
        ''' Typed deleted event.
        ''' </summary>
        Public Event P_GesPresenzeLURowDeleted As P_GesPresenzeLURowChangeEventHandler

        ''' <summary>
        ''' Points every field from CodErogante to Descrizione at the existing column of the same
        ''' name. Any name missing from Columns leaves its field Nothing, and the matching getter
        ''' and row property then fail.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnPeri = MyBase.Columns("Peri")
            Me.columnCodDipendente = MyBase.Columns("CodDipendente")
            Me.columnCodi = MyBase.Columns("Codi")
            Me.columntVmor = MyBase.Columns("tVmor")
            Me.columntVmgg = MyBase.Columns("tVmgg")
            ' g01 to g31 bind in order. For example, a schema with only g01 to g28 would leave the
            ' g29 to g31 fields Nothing.
            Me.columng01 = MyBase.Columns("g01")
            Me.columng02 = MyBase.Columns("g02")
            Me.columng03 = MyBase.Columns("g03")
            Me.columng04 = MyBase.Columns("g04")
            Me.columng05 = MyBase.Columns("g05")
            Me.columng06 = MyBase.Columns("g06")
            Me.columng07 = MyBase.Columns("g07")
            Me.columng08 = MyBase.Columns("g08")
            Me.columng09 = MyBase.Columns("g09")
            Me.columng10 = MyBase.Columns("g10")
            Me.columng11 = MyBase.Columns("g11")
            Me.columng12 = MyBase.Columns("g12")
            Me.columng13 = MyBase.Columns("g13")
            Me.columng14 = MyBase.Columns("g14")
            Me.columng15 = MyBase.Columns("g15")
            Me.columng16 = MyBase.Columns("g16")
            Me.columng17 = MyBase.Columns("g17")
            Me.columng18 = MyBase.Columns("g18")
            Me.columng19 = MyBase.Columns("g19")
            Me.columng20 = MyBase.Columns("g20")
            Me.columng21 = MyBase.Columns("g21")
            Me.columng22 = MyBase.Columns("g22")
            Me.columng23 = MyBase.Columns("g23")
            Me.columng24 = MyBase.Columns("g24")
            Me.columng25 = MyBase.Columns("g25")
            Me.columng26 = MyBase.Columns("g26")
            Me.columng27 = MyBase.Columns("g27")
            Me.columng28 = MyBase.Columns("g28")
            Me.columng29 = MyBase.Columns("g29")
            Me.columng30 = MyBase.Columns("g30")
            Me.columng31 = MyBase.Columns("g31")
            ' Cofi, Blocco and Descrizione bind last.
            Me.columnCofi = MyBase.Columns("Cofi")
            Me.columnBlocco = MyBase.Columns("Blocco")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
        End Sub
    End Class

    Partial Public Class P_GesPresenzeLURow

        ''' <summary>
        ''' Builds a P_GesPresenzeLU row and caches its typed table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds only for rows whose Table is a P_GesPresenzeLUDataTable.
            Me.tableP_GesPresenzeLU = CType(Me.Table, P_GesPresenzeLUDataTable)
        End Sub

        ''' <summary>
        ''' Typed CodErogante. For example, a cell holding 7 returns 7, while a DBNull cell throws.
        ''' </summary>
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableP_GesPresenzeLU.CodEroganteColumn), Integer)
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.CodEroganteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The guard before reading CodErogante.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableP_GesPresenzeLU.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableP_GesPresenzeLU.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Peri as text, with no null pair, so tests on it use DataRow.IsNull with PeriColumn.
        ''' </summary>
        Public Property Peri() As String
            Get
                Return CType(Me(Me.tableP_GesPresenzeLU.PeriColumn), String)
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.PeriColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Typed CodDipendente.
        ''' </summary>
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableP_GesPresenzeLU.CodDipendenteColumn), Integer)
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.CodDipendenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The guard before reading CodDipendente.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableP_GesPresenzeLU.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Clears CodDipendente.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableP_GesPresenzeLU.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Codi as Integer. A DBNull cell throws.
        ''' </summary>
        Public Property Codi() As Integer
            Get
                Return CType(Me(Me.tableP_GesPresenzeLU.CodiColumn), Integer)
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.CodiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' tVmor as Single. For example, a cell holding 7.5 returns 7.5, while a DBNull cell
        ''' throws.
        ''' </summary>
        Public Property tVmor() As Single
            Get
                Return CType(Me(Me.tableP_GesPresenzeLU.tVmorColumn), Single)
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.tVmorColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' tVmgg as Single, with the same conversion rules as tVmor.
        ''' </summary>
        Public Property tVmgg() As Single
            Get
                Return CType(Me(Me.tableP_GesPresenzeLU.tVmggColumn), Single)
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.tVmggColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' g01 as text, the one typed g property on this row. g02 to g31 are read by indexing the
        ''' row with their column getters.
        ''' </summary>
        Public Property g01() As String
            Get
                Return CType(Me(Me.tableP_GesPresenzeLU.g01Column), String)
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU.g01Column) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the four P_GesPresenzeLU events declared on its table.
    ''' </summary>
    Public Delegate Sub P_GesPresenzeLURowChangeEventHandler(ByVal sender As Object, ByVal e As P_GesPresenzeLURowChangeEvent)

    ''' <summary>
    ''' Event data for a P_GesPresenzeLURow and its action.
    ''' </summary>
    Public Class P_GesPresenzeLURowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As P_GesPresenzeLURow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and the action.
        ''' </summary>
        Public Sub New(ByVal row As P_GesPresenzeLURow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As P_GesPresenzeLURow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class P_GesPresenzeLU1Row
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning P_GesPresenzeLU1 table.
        ''' </summary>
        Private tableP_GesPresenzeLU1 As P_GesPresenzeLU1DataTable

        ''' <summary>
        ''' Built through the table's row builder, then caches the typed table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableP_GesPresenzeLU1 = CType(Me.Table, P_GesPresenzeLU1DataTable)
        End Sub

        ''' <summary>
        ''' Typed CodDipendente. A DBNull cell throws on conversion.
        ''' </summary>
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableP_GesPresenzeLU1.CodDipendenteColumn), Integer)
            End Get
            Set
                Me(Me.tableP_GesPresenzeLU1.CodDipendenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The guard before reading CodDipendente.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableP_GesPresenzeLU1.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Clears CodDipendente.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableP_GesPresenzeLU1.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for P_GesPresenzeLU1 row change events.
    ''' </summary>
    Public Delegate Sub P_GesPresenzeLU1RowChangeEventHandler(ByVal sender As Object, ByVal e As P_GesPresenzeLU1RowChangeEvent)

    ''' <summary>
    ''' Event data for a P_GesPresenzeLU1Row and its action.
    ''' </summary>
    Public Class P_GesPresenzeLU1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As P_GesPresenzeLU1Row

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both values for the read-only properties.
        ''' </summary>
        Public Sub New(ByVal row As P_GesPresenzeLU1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As P_GesPresenzeLU1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
