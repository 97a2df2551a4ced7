' Completes the typed DataSet AMDataSet: the members that its designer pieces and the program call and that no piece
' holds (no .xsd exists), in the shape of the generated code, from the columns the pieces, adapters and SQL name.
Option Strict Off
Option Explicit On

Partial Public Class AMDataSet
    Inherits Global.System.Data.DataSet

    Private tableZ_AusMeseTab As Z_AusMeseTabDataTable

    Public ReadOnly Property Z_AusMeseTab() As Z_AusMeseTabDataTable
        Get
            Return Me.tableZ_AusMeseTab
        End Get
    End Property

    ''' <summary>
    ''' Builds an empty DataSet holding exactly one table. InitClass runs between BeginInit and
    ''' EndInit, the ISupportInitialize pair that DataSet uses to hold back work until setup is
    ''' finished, so the table is fully registered before the DataSet counts as initialized.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' The order of steps matters: the table is created first and then added to Tables, so
    ''' Tables("Z_AusMeseTab") and the Z_AusMeseTab property return the same object. DataSetName
    ''' also becomes the root element name when the DataSet is written as XML.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "AMDataSet"
        ' The new table builds its own columns in its constructor, so it already has all its
        ' columns when it is added here.
        Me.tableZ_AusMeseTab = New Z_AusMeseTabDataTable()
        ' Adding through MyBase.Tables sets the table's DataSet, which the copy constructor of the
        ' table class later reads when it compares settings.
        MyBase.Tables.Add(Me.tableZ_AusMeseTab)
    End Sub

    Partial Public Class Z_AusMeseTabDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_AusMeseTabRow)

        ''' <summary>
        ''' Each column field is set in one of two ways. InitClass creates the DataColumn and adds
        ''' it to Columns, while InitVars looks up a column that already exists by name. The
        ''' matching XxxColumn property returns the field.
        ''' </summary>
        Private columnCodErogante As Global.System.Data.DataColumn

        ''' <summary>
        ''' Desp is a String column. Like the Dat columns, it has no length limit set here.
        ''' </summary>
        Private columnDesp As Global.System.Data.DataColumn

        ''' <summary>
        ''' Dat1 to Dat4 are String columns, not DateTime, so any date stored in them stays text in
        ''' whatever format the caller writes.
        ''' </summary>
        Private columnDat1 As Global.System.Data.DataColumn

        Private columnDat2 As Global.System.Data.DataColumn

        Private columnDat3 As Global.System.Data.DataColumn

        Private columnDat4 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Num1 to Num35 are all Decimal columns. Decimal keeps amounts exact, with no binary
        ''' rounding, when rows are summed or compared.
        ''' </summary>
        Private columnNum1 As Global.System.Data.DataColumn

        Private columnNum2 As Global.System.Data.DataColumn

        Private columnNum3 As Global.System.Data.DataColumn

        Private columnNum4 As Global.System.Data.DataColumn

        Private columnNum5 As Global.System.Data.DataColumn

        Private columnNum6 As Global.System.Data.DataColumn

        Private columnNum7 As Global.System.Data.DataColumn

        Private columnNum8 As Global.System.Data.DataColumn

        Private columnNum9 As Global.System.Data.DataColumn

        Private columnNum10 As Global.System.Data.DataColumn

        Private columnNum11 As Global.System.Data.DataColumn

        Private columnNum12 As Global.System.Data.DataColumn

        Private columnNum13 As Global.System.Data.DataColumn

        Private columnNum14 As Global.System.Data.DataColumn

        Private columnNum15 As Global.System.Data.DataColumn

        Private columnNum16 As Global.System.Data.DataColumn

        Private columnNum17 As Global.System.Data.DataColumn

        Private columnNum18 As Global.System.Data.DataColumn

        Private columnNum19 As Global.System.Data.DataColumn

        Private columnNum20 As Global.System.Data.DataColumn

        Private columnNum21 As Global.System.Data.DataColumn

        Private columnNum22 As Global.System.Data.DataColumn

        Private columnNum23 As Global.System.Data.DataColumn

        Private columnNum24 As Global.System.Data.DataColumn

        Private columnNum25 As Global.System.Data.DataColumn

        Private columnNum26 As Global.System.Data.DataColumn

        Private columnNum27 As Global.System.Data.DataColumn

        Private columnNum28 As Global.System.Data.DataColumn

        Private columnNum29 As Global.System.Data.DataColumn

        Private columnNum30 As Global.System.Data.DataColumn

        Private columnNum31 As Global.System.Data.DataColumn

        Private columnNum32 As Global.System.Data.DataColumn

        Private columnNum33 As Global.System.Data.DataColumn

        Private columnNum34 As Global.System.Data.DataColumn

        Private columnNum35 As Global.System.Data.DataColumn

        ''' <summary>
        ''' The public constructor names the table first, so Tables lookups by "Z_AusMeseTab" work,
        ''' and then creates all 41 columns through InitClass inside a BeginInit/EndInit pair.
        ''' </summary>
        Public Sub New()
            Me.TableName = "Z_AusMeseTab"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Takes settings from another DataTable but copies no columns and no rows. After this
        ''' constructor the column fields are still Nothing until InitVars binds them to columns
        ''' with the expected names. The source table must belong to a DataSet, because each
        ''' comparison below reads table.DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its DataSet's value. A table that simply inherits these values leaves them inherited
            ' here too.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by name, so for example "it-IT" against "en-US" counts as a
            ' difference and the table's own locale is kept.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without any condition, because they have no
            ' DataSet-level default to inherit.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Each XxxColumn property returns the DataColumn held in its field. Callers can index a
        ''' row with it directly and skip a lookup by name on every access.
        ''' </summary>
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property

        ''' <summary>
        ''' Desp column accessor. It returns Nothing while the field is unbound, which is the case
        ''' after the copy constructor and before InitVars runs.
        ''' </summary>
        Public ReadOnly Property DespColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesp
            End Get
        End Property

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
        ''' Num accessors follow the same pattern, one per Decimal column. Passing the returned
        ''' DataColumn to a row indexer reads or writes that column.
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

        Public ReadOnly Property Num16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum16
            End Get
        End Property

        ''' <summary>
        ''' The Num18 to Num35 accessors feed the SetNumNNNull and IsNumNNNull helpers of the row
        ''' class, which index the row through these properties.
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

        Public ReadOnly Property Num35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum35
            End Get
        End Property

        ''' <summary>
        ''' Count gives the same value as Rows.Count. Browsable(False) hides it from property grids
        ''' so it does not show up as an editable setting.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The default indexer lets callers write table(i) and get a typed row. The cast works
        ''' because NewRowFromBuilder makes every row of this table a Z_AusMeseTabRow. An index
        ''' outside 0 to Count - 1 throws from Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Z_AusMeseTabRow
            Get
                Return CType(Me.Rows(index), Z_AusMeseTabRow)
            End Get
        End Property

        ''' <summary>
        ''' The four row events use the typed handler. Each receives a Z_AusMeseTabRowChangeEvent
        ''' that carries the affected row and its DataRowAction.
        ''' </summary>
        Public Event Z_AusMeseTabRowChanging As Z_AusMeseTabRowChangeEventHandler

        Public Event Z_AusMeseTabRowChanged As Z_AusMeseTabRowChangeEventHandler

        Public Event Z_AusMeseTabRowDeleting As Z_AusMeseTabRowChangeEventHandler

        Public Event Z_AusMeseTabRowDeleted As Z_AusMeseTabRowChangeEventHandler

        ''' <summary>
        ''' Adds a row that was made by NewZ_AusMeseTabRow. Rows.Add throws if the row already
        ''' belongs to a table's Rows, so a row cannot be added twice.
        ''' </summary>
        Public Overloads Sub AddZ_AusMeseTabRow(ByVal row As Z_AusMeseTabRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call. The arguments follow the column order that
        ''' InitClass creates: CodErogante, Desp, Dat1 to Dat4, Num1 to Num35, which is 1 + 1 + 4 +
        ''' 35 = 41 values. Because every value is supplied, this overload leaves no column DBNull.
        ''' </summary>
        Public Overloads Function AddZ_AusMeseTabRow(ByVal CodErogante As Integer, ByVal Desp As String, ByVal Dat1 As String, ByVal Dat2 As String, ByVal Dat3 As String, ByVal Dat4 As String, ByVal Num1 As Decimal, ByVal Num2 As Decimal, ByVal Num3 As Decimal, ByVal Num4 As Decimal, ByVal Num5 As Decimal, ByVal Num6 As Decimal, ByVal Num7 As Decimal, ByVal Num8 As Decimal, ByVal Num9 As Decimal, ByVal Num10 As Decimal, ByVal Num11 As Decimal, ByVal Num12 As Decimal, ByVal Num13 As Decimal, ByVal Num14 As Decimal, ByVal Num15 As Decimal, ByVal Num16 As Decimal, ByVal Num17 As Decimal, ByVal Num18 As Decimal, ByVal Num19 As Decimal, ByVal Num20 As Decimal, ByVal Num21 As Decimal, ByVal Num22 As Decimal, ByVal Num23 As Decimal, ByVal Num24 As Decimal, ByVal Num25 As Decimal, ByVal Num26 As Decimal, ByVal Num27 As Decimal, ByVal Num28 As Decimal, ByVal Num29 As Decimal, ByVal Num30 As Decimal, ByVal Num31 As Decimal, ByVal Num32 As Decimal, ByVal Num33 As Decimal, ByVal Num34 As Decimal, ByVal Num35 As Decimal) As Z_AusMeseTabRow
            Dim row As Z_AusMeseTabRow = CType(Me.NewRow(), Z_AusMeseTabRow)
            ' ItemArray assigns by position, so the array order must stay the same as the order of
            ' the Columns.Add calls in InitClass. Moving a column there without changing this list
            ' would put the values into the wrong columns.
            row.ItemArray = New Object() {CodErogante, Desp, Dat1, Dat2, Dat3, Dat4, Num1, Num2, Num3, Num4, Num5, Num6, Num7, Num8, Num9, Num10, Num11, Num12, Num13, Num14, Num15, Num16, Num17, Num18, Num19, Num20, Num21, Num22, Num23, Num24, Num25, Num26, Num27, Num28, Num29, Num30, Num31, Num32, Num33, Num34, Num35}
            ' The row is added before it is returned, so the caller gets a row that is already
            ' attached, with RowState Added.
            Me.Rows.Add(row)
            Return row
        End Function

        ''' <summary>
        ''' Binds the column fields to columns that already exist in Columns, looked up by name.
        ''' This is used when the columns come from somewhere other than InitClass, for example
        ''' after the copy constructor. A name that is not found yields Nothing, because the string
        ''' indexer of DataColumnCollection returns Nothing for an unknown name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnCodErogante = MyBase.Columns("CodErogante")
            Me.columnDesp = MyBase.Columns("Desp")
            Me.columnDat1 = MyBase.Columns("Dat1")
            Me.columnDat2 = MyBase.Columns("Dat2")
            Me.columnDat3 = MyBase.Columns("Dat3")
            Me.columnDat4 = MyBase.Columns("Dat4")
            Me.columnNum1 = MyBase.Columns("Num1")
            Me.columnNum2 = MyBase.Columns("Num2")
            Me.columnNum3 = MyBase.Columns("Num3")
            Me.columnNum4 = MyBase.Columns("Num4")
            Me.columnNum5 = MyBase.Columns("Num5")
            Me.columnNum6 = MyBase.Columns("Num6")
            Me.columnNum7 = MyBase.Columns("Num7")
            Me.columnNum8 = MyBase.Columns("Num8")
            Me.columnNum9 = MyBase.Columns("Num9")
            Me.columnNum10 = MyBase.Columns("Num10")
            Me.columnNum11 = MyBase.Columns("Num11")
            Me.columnNum12 = MyBase.Columns("Num12")
            Me.columnNum13 = MyBase.Columns("Num13")
            Me.columnNum14 = MyBase.Columns("Num14")
            Me.columnNum15 = MyBase.Columns("Num15")
            Me.columnNum16 = MyBase.Columns("Num16")
            Me.columnNum17 = MyBase.Columns("Num17")
            Me.columnNum18 = MyBase.Columns("Num18")
            Me.columnNum19 = MyBase.Columns("Num19")
            Me.columnNum20 = MyBase.Columns("Num20")
            Me.columnNum21 = MyBase.Columns("Num21")
            Me.columnNum22 = MyBase.Columns("Num22")
            Me.columnNum23 = MyBase.Columns("Num23")
            Me.columnNum24 = MyBase.Columns("Num24")
            Me.columnNum25 = MyBase.Columns("Num25")
            Me.columnNum26 = MyBase.Columns("Num26")
            Me.columnNum27 = MyBase.Columns("Num27")
            Me.columnNum28 = MyBase.Columns("Num28")
            Me.columnNum29 = MyBase.Columns("Num29")
            Me.columnNum30 = MyBase.Columns("Num30")
            Me.columnNum31 = MyBase.Columns("Num31")
            Me.columnNum32 = MyBase.Columns("Num32")
            Me.columnNum33 = MyBase.Columns("Num33")
            Me.columnNum34 = MyBase.Columns("Num34")
            Me.columnNum35 = MyBase.Columns("Num35")
        End Sub

        ''' <summary>
        ''' Creates each column with a fixed type, no expression and MappingType.Element, so each
        ''' value is written as a child element in XML. The sequence of Columns.Add calls sets the
        ''' ordinal of each column, and the ItemArray in AddZ_AusMeseTabRow depends on those
        ''' ordinals.
        ''' </summary>
        Private Sub InitClass()
            ' CodErogante is the only Integer column and ordinal 0. The typed CodErogante property
            ' of the row casts to Integer to match it.
            Me.columnCodErogante = New Global.System.Data.DataColumn("CodErogante", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodErogante)
            ' Desp is ordinal 1 and Dat1 to Dat4 are ordinals 2 to 5, all String.
            Me.columnDesp = New Global.System.Data.DataColumn("Desp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesp)
            Me.columnDat1 = New Global.System.Data.DataColumn("Dat1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDat1)
            Me.columnDat2 = New Global.System.Data.DataColumn("Dat2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDat2)
            Me.columnDat3 = New Global.System.Data.DataColumn("Dat3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDat3)
            Me.columnDat4 = New Global.System.Data.DataColumn("Dat4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDat4)
            ' Num1 is ordinal 6, so NumN sits at ordinal N + 5. For example, Num35 is at ordinal
            ' 40, the last of the 41 columns.
            Me.columnNum1 = New Global.System.Data.DataColumn("Num1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum1)
            Me.columnNum2 = New Global.System.Data.DataColumn("Num2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum2)
            Me.columnNum3 = New Global.System.Data.DataColumn("Num3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum3)
            Me.columnNum4 = New Global.System.Data.DataColumn("Num4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum4)
            Me.columnNum5 = New Global.System.Data.DataColumn("Num5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum5)
            Me.columnNum6 = New Global.System.Data.DataColumn("Num6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum6)
            Me.columnNum7 = New Global.System.Data.DataColumn("Num7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum7)
            Me.columnNum8 = New Global.System.Data.DataColumn("Num8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum8)
            Me.columnNum9 = New Global.System.Data.DataColumn("Num9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum9)
            Me.columnNum10 = New Global.System.Data.DataColumn("Num10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum10)
            Me.columnNum11 = New Global.System.Data.DataColumn("Num11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum11)
            Me.columnNum12 = New Global.System.Data.DataColumn("Num12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum12)
            Me.columnNum13 = New Global.System.Data.DataColumn("Num13", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum13)
            Me.columnNum14 = New Global.System.Data.DataColumn("Num14", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum14)
            Me.columnNum15 = New Global.System.Data.DataColumn("Num15", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum15)
            Me.columnNum16 = New Global.System.Data.DataColumn("Num16", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum16)
            Me.columnNum17 = New Global.System.Data.DataColumn("Num17", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum17)
            Me.columnNum18 = New Global.System.Data.DataColumn("Num18", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum18)
            Me.columnNum19 = New Global.System.Data.DataColumn("Num19", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum19)
            Me.columnNum20 = New Global.System.Data.DataColumn("Num20", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum20)
            Me.columnNum21 = New Global.System.Data.DataColumn("Num21", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum21)
            Me.columnNum22 = New Global.System.Data.DataColumn("Num22", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum22)
            Me.columnNum23 = New Global.System.Data.DataColumn("Num23", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum23)
            Me.columnNum24 = New Global.System.Data.DataColumn("Num24", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum24)
            Me.columnNum25 = New Global.System.Data.DataColumn("Num25", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum25)
            Me.columnNum26 = New Global.System.Data.DataColumn("Num26", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum26)
            Me.columnNum27 = New Global.System.Data.DataColumn("Num27", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum27)
            Me.columnNum28 = New Global.System.Data.DataColumn("Num28", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum28)
            Me.columnNum29 = New Global.System.Data.DataColumn("Num29", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum29)
            Me.columnNum30 = New Global.System.Data.DataColumn("Num30", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum30)
            Me.columnNum31 = New Global.System.Data.DataColumn("Num31", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum31)
            Me.columnNum32 = New Global.System.Data.DataColumn("Num32", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum32)
            Me.columnNum33 = New Global.System.Data.DataColumn("Num33", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum33)
            Me.columnNum34 = New Global.System.Data.DataColumn("Num34", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum34)
            Me.columnNum35 = New Global.System.Data.DataColumn("Num35", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum35)
        End Sub

        ''' <summary>
        ''' Returns a detached row that has this table's schema, with RowState Detached. It becomes
        ''' part of Rows only after it is passed to AddZ_AusMeseTabRow(row).
        ''' </summary>
        Public Function NewZ_AusMeseTabRow() As Z_AusMeseTabRow
            Return CType(Me.NewRow(), Z_AusMeseTabRow)
        End Function

        ''' <summary>
        ''' NewRow goes through this override, which is why the results of NewRow, Rows(index) and
        ''' ItemArray-built rows can all be cast to Z_AusMeseTabRow elsewhere in this class.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_AusMeseTabRow(builder)
        End Function

        ''' <summary>
        ''' Tells DataTable which row class to expect, so arrays of rows that it creates internally
        ''' have the typed element type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_AusMeseTabRow)
        End Function

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once, which has the same effect as
        ''' Delete followed by AcceptChanges. The row is therefore not left in Deleted state for a
        ''' later update to find.
        ''' </summary>
        Public Sub RemoveZ_AusMeseTabRow(ByVal row As Z_AusMeseTabRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    Partial Public Class Z_AusMeseTabRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Cached reference to the typed owning table, so the property getters can reach the column
        ''' objects without casting Me.Table on each access.
        ''' </summary>
        Private tableZ_AusMeseTab As Z_AusMeseTabDataTable

        ''' <summary>
        ''' Rows are built only through NewRowFromBuilder, which passes the DataRowBuilder. By the
        ''' time the cast of Me.Table runs, the row already knows its table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_AusMeseTab = CType(Me.Table, Z_AusMeseTabDataTable)
        End Sub

        ''' <summary>
        ''' The getter casts the stored value to Integer, so a DBNull value throws
        ''' InvalidCastException. Check IsCodEroganteNull first when the column may be empty. The
        ''' setter lets DataRow convert the value to the Integer type of the column.
        ''' </summary>
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_AusMeseTab.CodEroganteColumn), Integer)
            End Get
            Set
                Me(Me.tableZ_AusMeseTab.CodEroganteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True when CodErogante holds DBNull, for example on a row that came from
        ''' NewZ_AusMeseTabRow and was never given a value.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Writing Convert.DBNull marks the column as empty. After this, IsCodEroganteNull returns
        ''' True and the CodErogante getter throws.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableZ_AusMeseTab.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears Num18 by writing DBNull. Reading the column back through the row indexer then
        ''' returns DBNull.Value and not 0, so code that sums Num columns has to test for it.
        ''' </summary>
        Public Sub SetNum18Null()
            Me(Me.tableZ_AusMeseTab.Num18Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The IsNumNNNull and SetNumNNNull pairs from Num19 to Num35 all work the same way: IsNull
        ''' checks the column through the table's column property, and Set writes DBNull to it.
        ''' </summary>
        Public Function IsNum19Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num19Column)
        End Function

        Public Sub SetNum19Null()
            Me(Me.tableZ_AusMeseTab.Num19Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum20Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num20Column)
        End Function

        Public Sub SetNum20Null()
            Me(Me.tableZ_AusMeseTab.Num20Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Like every IsNumNNNull helper, this one depends on the table field set in the
        ''' constructor. It resolves the column through the Num21Column property of the table and
        ''' not by name.
        ''' </summary>
        Public Function IsNum21Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num21Column)
        End Function

        Public Sub SetNum21Null()
            Me(Me.tableZ_AusMeseTab.Num21Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum22Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num22Column)
        End Function

        Public Sub SetNum22Null()
            Me(Me.tableZ_AusMeseTab.Num22Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum23Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num23Column)
        End Function

        Public Sub SetNum23Null()
            Me(Me.tableZ_AusMeseTab.Num23Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum24Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num24Column)
        End Function

        Public Sub SetNum24Null()
            Me(Me.tableZ_AusMeseTab.Num24Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum25Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num25Column)
        End Function

        Public Sub SetNum25Null()
            Me(Me.tableZ_AusMeseTab.Num25Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum26Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num26Column)
        End Function

        Public Sub SetNum26Null()
            Me(Me.tableZ_AusMeseTab.Num26Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum27Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num27Column)
        End Function

        Public Sub SetNum27Null()
            Me(Me.tableZ_AusMeseTab.Num27Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum28Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num28Column)
        End Function

        Public Sub SetNum28Null()
            Me(Me.tableZ_AusMeseTab.Num28Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum29Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num29Column)
        End Function

        Public Sub SetNum29Null()
            Me(Me.tableZ_AusMeseTab.Num29Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum30Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num30Column)
        End Function

        Public Sub SetNum30Null()
            Me(Me.tableZ_AusMeseTab.Num30Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum31Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num31Column)
        End Function

        Public Sub SetNum31Null()
            Me(Me.tableZ_AusMeseTab.Num31Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum32Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num32Column)
        End Function

        Public Sub SetNum32Null()
            Me(Me.tableZ_AusMeseTab.Num32Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum33Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num33Column)
        End Function

        Public Sub SetNum33Null()
            Me(Me.tableZ_AusMeseTab.Num33Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNum34Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num34Column)
        End Function

        Public Sub SetNum34Null()
            Me(Me.tableZ_AusMeseTab.Num34Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Num35 is the last column, at ordinal 40. This pair closes the run of null helpers that
        ''' begins with Num18.
        ''' </summary>
        Public Function IsNum35Null() As Boolean
            Return Me.IsNull(Me.tableZ_AusMeseTab.Num35Column)
        End Function

        Public Sub SetNum35Null()
            Me(Me.tableZ_AusMeseTab.Num35Column) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Handler signature for the four row events of the table. The sender is the object that raises
    ''' the event, and e carries the typed row and the action.
    ''' </summary>
    Public Delegate Sub Z_AusMeseTabRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_AusMeseTabRowChangeEvent)

    ''' <summary>
    ''' Event data for row changes. The row and the action are fixed in the constructor and can only
    ''' be read afterwards.
    ''' </summary>
    Public Class Z_AusMeseTabRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Z_AusMeseTabRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and the DataRowAction that describes the change, for example
        ''' DataRowAction.Add for a row that has just been added, or DataRowAction.Delete when it is
        ''' being deleted.
        ''' </summary>
        Public Sub New(ByVal row As Z_AusMeseTabRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the typed row the event is about, so handlers can read fields such as
        ''' CodErogante without casting.
        ''' </summary>
        Public ReadOnly Property Row() As Z_AusMeseTabRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the action passed to the constructor. Handlers can use it to tell adds, changes
        ''' and deletes apart.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
