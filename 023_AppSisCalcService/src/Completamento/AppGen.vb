' Completes the typed DataSet AppGen: the members that its designer pieces and the program call and that no piece
' holds (no .xsd exists), in the shape of the generated code, from the columns the pieces, adapters and SQL name.
Option Strict Off
Option Explicit On

Partial Public Class AppGen

    ''' <summary>
    ''' Builds the AppGen DataSet by creating six typed tables and adding them to its Tables
    ''' collection, and gives strongly typed access to their columns and rows. A caller constructs
    ''' AppGen, whose constructor runs InitClass between BeginInit and EndInit. InitClass sets the
    ''' private table fields, and the read-only table properties return them unchanged. Each typed
    ''' table exposes DataColumn accessors that the row members pass to the DataRow indexer and to
    ''' IsNull, so reads, writes and null tests all go through the cached column objects. The add
    ''' methods fill a new row by position through ItemArray and then append it, and the
    ''' RowChangeEvent classes pair a typed row with a DataRowAction for the tables' events.
    ''' </summary>
    Private tableA_GlobSetup As A_GlobSetupDataTable

    ''' <summary>
    ''' Holds the second table that InitClass adds, so after construction it sits at index 1 of
    ''' Tables, between A_GlobSetup and W_TmpStampa. Its rows are W_OrdinamentiRow objects, whose
    ''' constructor casts their table back to this type.
    ''' </summary>
    Private tableW_Ordinamenti As W_OrdinamentiDataTable

    ''' <summary>
    ''' Holds the third table added, at index 2 of Tables. Its parameterless constructor names it
    ''' W_TmpStampa, which is the key that Tables("W_TmpStampa") would find it by.
    ''' </summary>
    Private tableW_TmpStampa As W_TmpStampaDataTable

    ''' <summary>
    ''' Holds the fourth table added, at index 3 of Tables. Each MaxVersioneAliquoteRow stores a
    ''' reference of this type when it is built.
    ''' </summary>
    Private tableMaxVersioneAliquote As MaxVersioneAliquoteDataTable

    ''' <summary>
    ''' Holds the fifth table added, at index 4. Its constructor names it CO_Regioni, so Tables.Add
    ''' would refuse a second table of that name in the same AppGen.
    ''' </summary>
    Private tableCO_Regioni As CO_RegioniDataTable

    ''' <summary>
    ''' Holds the last table added, at index 5. Its class has both an add method and a remove method
    ''' for Y_MonitorRow objects.
    ''' </summary>
    Private tableY_Monitor As Y_MonitorDataTable

    ''' <summary>
    ''' Returns the cached field instead of looking the table up in Tables. The result therefore
    ''' stays the same object even if a caller later removes the table from Tables. The constructor
    ''' runs InitClass, which sets the field, so after New the property does not return Nothing.
    ''' </summary>
    Public ReadOnly Property A_GlobSetup() As A_GlobSetupDataTable
        Get
            Return Me.tableA_GlobSetup
        End Get
    End Property

    ''' <summary>
    ''' Uses the same cached-field pattern as A_GlobSetup: removing this table from Tables does not
    ''' clear the reference returned here.
    ''' </summary>
    Public ReadOnly Property W_Ordinamenti() As W_OrdinamentiDataTable
        Get
            Return Me.tableW_Ordinamenti
        End Get
    End Property

    ''' <summary>
    ''' Exposes the table whose AddW_TmpStampaRow overloads append rows. Callers reach those methods
    ''' through this property, for example ds.W_TmpStampa.AddW_TmpStampaRow(row).
    ''' </summary>
    Public ReadOnly Property W_TmpStampa() As W_TmpStampaDataTable
        Get
            Return Me.tableW_TmpStampa
        End Get
    End Property

    ''' <summary>
    ''' The reference returned here is fixed by InitClass, so replacing the table inside Tables does
    ''' not change what this property gives back.
    ''' </summary>
    Public ReadOnly Property MaxVersioneAliquote() As MaxVersioneAliquoteDataTable
        Get
            Return Me.tableMaxVersioneAliquote
        End Get
    End Property

    ''' <summary>
    ''' Returns the CO_Regioni table. Its Item property casts a DataRow to CO_RegioniRow, so
    ''' ds.CO_Regioni(0) is the first row of its Rows collection.
    ''' </summary>
    Public ReadOnly Property CO_Regioni() As CO_RegioniDataTable
        Get
            Return Me.tableCO_Regioni
        End Get
    End Property

    ''' <summary>
    ''' Returns the Y_Monitor table. Rows taken out with its RemoveY_MonitorRow leave Rows at once,
    ''' without staying in the table in Deleted state.
    ''' </summary>
    Public ReadOnly Property Y_Monitor() As Y_MonitorDataTable
        Get
            Return Me.tableY_Monitor
        End Get
    End Property

    ''' <summary>
    ''' Creates a DataSet holding six empty typed tables. InitClass takes no input, so every AppGen
    ''' built by this constructor has the same tables in the same order.
    ''' </summary>
    Public Sub New()
        ' Runs the base DataSet constructor first, so Tables exists and is empty before InitClass
        ' adds anything to it.
        MyBase.New()
        ' BeginInit marks the DataSet as being initialized, so the table additions made by
        ' InitClass happen inside that initialization phase.
        Me.BeginInit()
        Me.InitClass()
        ' EndInit closes the phase that BeginInit opened. It runs last so that the initialization
        ' it finishes already includes all six tables.
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Creates and attaches the six tables in a fixed order, which fixes their indexes in Tables at
    ''' 0 to 5: A_GlobSetup at 0 and Y_Monitor at 5. Running it a second time on the same AppGen
    ''' would overwrite the fields first. Tables.Add would then throw DuplicateNameException for a
    ''' name already present, such as A_GlobSetup.
    ''' </summary>
    Private Sub InitClass()
        ' DataSetName is used as the root element name when the DataSet is written as XML, and as
        ' the DataSet's name in its XML schema.
        Me.DataSetName = "AppGen"
        ' Each table is created fresh here, so none of them belongs to another DataSet yet.
        ' Tables.Add rejects a table that already has a DataSet with an ArgumentException.
        Me.tableA_GlobSetup = New A_GlobSetupDataTable()
        ' Adding the table sets its DataSet to this AppGen. From then on, table settings not set
        ' on the table itself, such as CaseSensitive, Locale and Namespace, follow this DataSet.
        MyBase.Tables.Add(Me.tableA_GlobSetup)
        Me.tableW_Ordinamenti = New W_OrdinamentiDataTable()
        MyBase.Tables.Add(Me.tableW_Ordinamenti)
        ' The W_TmpStampa constructor sets TableName before it initializes, so the name is already
        ' in place when Tables.Add checks for duplicates on the next line.
        Me.tableW_TmpStampa = New W_TmpStampaDataTable()
        MyBase.Tables.Add(Me.tableW_TmpStampa)
        ' The MaxVersioneAliquote table is created before it is added, and the field keeps the
        ' same object that Tables receives.
        Me.tableMaxVersioneAliquote = New MaxVersioneAliquoteDataTable()
        MyBase.Tables.Add(Me.tableMaxVersioneAliquote)
        ' The CO_Regioni constructor names its table before BeginInit, in the same way as
        ' A_GlobSetup and W_TmpStampa.
        Me.tableCO_Regioni = New CO_RegioniDataTable()
        MyBase.Tables.Add(Me.tableCO_Regioni)
        ' Y_Monitor is added last. Code that walks Tables by index finds it at Tables.Count - 1,
        ' which is 5 as long as nothing else has been added.
        Me.tableY_Monitor = New Y_MonitorDataTable()
        MyBase.Tables.Add(Me.tableY_Monitor)
    End Sub

    Partial Public Class A_GlobSetupDataTable

        ''' <summary>
        ''' Holds the DataColumn named ID. InitVars sets it by looking the name up, and leaves it
        ''' Nothing when the table has no such column.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn

        ''' <summary>
        ''' columnt1 to columnt15 are bound by InitVars to the columns named t1 to t15. The row
        ''' helpers Ist10Null to Sett15Null in A_GlobSetupRow reach t10 to t15 through the matching
        ''' accessors.
        ''' </summary>
        Private columnt1 As Global.System.Data.DataColumn

        Private columnt2 As Global.System.Data.DataColumn

        Private columnt3 As Global.System.Data.DataColumn

        Private columnt4 As Global.System.Data.DataColumn

        Private columnt5 As Global.System.Data.DataColumn

        Private columnt6 As Global.System.Data.DataColumn

        Private columnt7 As Global.System.Data.DataColumn

        Private columnt8 As Global.System.Data.DataColumn

        Private columnt9 As Global.System.Data.DataColumn

        Private columnt10 As Global.System.Data.DataColumn

        Private columnt11 As Global.System.Data.DataColumn

        Private columnt12 As Global.System.Data.DataColumn

        Private columnt13 As Global.System.Data.DataColumn

        Private columnt14 As Global.System.Data.DataColumn

        Private columnt15 As Global.System.Data.DataColumn

        ''' <summary>
        ''' columno1 to columno10 are bound to the columns o1 to o10, and A_GlobSetupRow has an
        ''' IsNull and a SetNull helper for each of the ten.
        ''' </summary>
        Private columno1 As Global.System.Data.DataColumn

        Private columno2 As Global.System.Data.DataColumn

        Private columno3 As Global.System.Data.DataColumn

        Private columno4 As Global.System.Data.DataColumn

        Private columno5 As Global.System.Data.DataColumn

        Private columno6 As Global.System.Data.DataColumn

        Private columno7 As Global.System.Data.DataColumn

        Private columno8 As Global.System.Data.DataColumn

        Private columno9 As Global.System.Data.DataColumn

        Private columno10 As Global.System.Data.DataColumn

        ''' <summary>
        ''' columnn1 to columnn10 are bound to n1 to n10. A_GlobSetupRow reaches n10 through
        ''' Isn10Null and Setn10Null.
        ''' </summary>
        Private columnn1 As Global.System.Data.DataColumn

        Private columnn2 As Global.System.Data.DataColumn

        Private columnn3 As Global.System.Data.DataColumn

        Private columnn4 As Global.System.Data.DataColumn

        Private columnn5 As Global.System.Data.DataColumn

        Private columnn6 As Global.System.Data.DataColumn

        Private columnn7 As Global.System.Data.DataColumn

        Private columnn8 As Global.System.Data.DataColumn

        Private columnn9 As Global.System.Data.DataColumn

        Private columnn10 As Global.System.Data.DataColumn

        ''' <summary>
        ''' columnd1 to columnd5 are bound to the columns d1 to d5 and are returned by d1Column to
        ''' d5Column.
        ''' </summary>
        Private columnd1 As Global.System.Data.DataColumn

        Private columnd2 As Global.System.Data.DataColumn

        Private columnd3 As Global.System.Data.DataColumn

        Private columnd4 As Global.System.Data.DataColumn

        Private columnd5 As Global.System.Data.DataColumn

        ''' <summary>
        ''' columnm1 to columnm3 are bound to the columns m1 to m3 by the same name lookups in
        ''' InitVars.
        ''' </summary>
        Private columnm1 As Global.System.Data.DataColumn

        Private columnm2 As Global.System.Data.DataColumn

        Private columnm3 As Global.System.Data.DataColumn

        ''' <summary>
        ''' columnL1 and columnL2 are bound to L1 and L2. The upper-case L is the name that InitVars
        ''' passes to Columns.
        ''' </summary>
        Private columnL1 As Global.System.Data.DataColumn

        Private columnL2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' columnsn1 to columnsn5 are bound to the columns sn1 to sn5.
        ''' </summary>
        Private columnsn1 As Global.System.Data.DataColumn

        Private columnsn2 As Global.System.Data.DataColumn

        Private columnsn3 As Global.System.Data.DataColumn

        Private columnsn4 As Global.System.Data.DataColumn

        Private columnsn5 As Global.System.Data.DataColumn

        ''' <summary>
        ''' columnst1 to columnst29 are bound to st1 to st29. A_GlobSetupRow has null helpers for
        ''' st1 to st5.
        ''' </summary>
        Private columnst1 As Global.System.Data.DataColumn

        Private columnst2 As Global.System.Data.DataColumn

        Private columnst3 As Global.System.Data.DataColumn

        Private columnst4 As Global.System.Data.DataColumn

        Private columnst5 As Global.System.Data.DataColumn

        Private columnst6 As Global.System.Data.DataColumn

        Private columnst7 As Global.System.Data.DataColumn

        Private columnst8 As Global.System.Data.DataColumn

        Private columnst9 As Global.System.Data.DataColumn

        Private columnst10 As Global.System.Data.DataColumn

        Private columnst11 As Global.System.Data.DataColumn

        Private columnst12 As Global.System.Data.DataColumn

        Private columnst13 As Global.System.Data.DataColumn

        Private columnst14 As Global.System.Data.DataColumn

        Private columnst15 As Global.System.Data.DataColumn

        Private columnst16 As Global.System.Data.DataColumn

        Private columnst17 As Global.System.Data.DataColumn

        Private columnst18 As Global.System.Data.DataColumn

        Private columnst19 As Global.System.Data.DataColumn

        Private columnst20 As Global.System.Data.DataColumn

        Private columnst21 As Global.System.Data.DataColumn

        Private columnst22 As Global.System.Data.DataColumn

        Private columnst23 As Global.System.Data.DataColumn

        Private columnst24 As Global.System.Data.DataColumn

        Private columnst25 As Global.System.Data.DataColumn

        Private columnst26 As Global.System.Data.DataColumn

        Private columnst27 As Global.System.Data.DataColumn

        Private columnst28 As Global.System.Data.DataColumn

        Private columnst29 As Global.System.Data.DataColumn

        ''' <summary>
        ''' columnEM01 to columnEM12 are bound to EM01 to EM12. The names carry a leading zero, so
        ''' InitVars looks up EM01 and not EM1.
        ''' </summary>
        Private columnEM01 As Global.System.Data.DataColumn

        Private columnEM02 As Global.System.Data.DataColumn

        Private columnEM03 As Global.System.Data.DataColumn

        Private columnEM04 As Global.System.Data.DataColumn

        Private columnEM05 As Global.System.Data.DataColumn

        Private columnEM06 As Global.System.Data.DataColumn

        Private columnEM07 As Global.System.Data.DataColumn

        Private columnEM08 As Global.System.Data.DataColumn

        Private columnEM09 As Global.System.Data.DataColumn

        Private columnEM10 As Global.System.Data.DataColumn

        Private columnEM11 As Global.System.Data.DataColumn

        Private columnEM12 As Global.System.Data.DataColumn

        ''' <summary>
        ''' columne1 to columne10 are bound by InitVars to the columns e1 to e10.
        ''' </summary>
        Private columne1 As Global.System.Data.DataColumn

        Private columne2 As Global.System.Data.DataColumn

        Private columne3 As Global.System.Data.DataColumn

        Private columne4 As Global.System.Data.DataColumn

        Private columne5 As Global.System.Data.DataColumn

        Private columne6 As Global.System.Data.DataColumn

        Private columne7 As Global.System.Data.DataColumn

        Private columne8 As Global.System.Data.DataColumn

        Private columne9 As Global.System.Data.DataColumn

        Private columne10 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Declared after the e group, this field is still bound to st30. InitVars looks every
        ''' column up by name, so the order in which the fields are declared has no effect on which
        ''' column each one gets.
        ''' </summary>
        Private columnst30 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Bound to the Logo column, which A_GlobSetupRow.Logo reads and writes as a Byte array.
        ''' </summary>
        Private columnLogo As Global.System.Data.DataColumn

        ''' <summary>
        ''' Names the table before initialization, so the name is set by the time the table is added
        ''' to AppGen, where Tables.Add uses it to detect duplicates.
        ''' </summary>
        Public Sub New()
            Me.TableName = "A_GlobSetup"
            ' InitClass runs between BeginInit and EndInit, so the setup it does counts as one
            ' initialization phase of the table.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each accessor returns its cached field without checking it. If InitVars left the field
        ''' Nothing, passing the result to the DataRow indexer or to IsNull makes that call throw
        ''' ArgumentNullException.
        ''' </summary>
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        ''' <summary>
        ''' t1Column to t9Column are read by callers that index a row directly, for example
        ''' row(table.t1Column).
        ''' </summary>
        Public ReadOnly Property t1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt1
            End Get
        End Property

        Public ReadOnly Property t2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt2
            End Get
        End Property

        Public ReadOnly Property t3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt3
            End Get
        End Property

        Public ReadOnly Property t4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt4
            End Get
        End Property

        Public ReadOnly Property t5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt5
            End Get
        End Property

        Public ReadOnly Property t6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt6
            End Get
        End Property

        Public ReadOnly Property t7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt7
            End Get
        End Property

        Public ReadOnly Property t8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt8
            End Get
        End Property

        Public ReadOnly Property t9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt9
            End Get
        End Property

        ''' <summary>
        ''' Ist10Null and Sett10Null in A_GlobSetupRow read this accessor. If columnt10 is Nothing,
        ''' those helpers fail.
        ''' </summary>
        Public ReadOnly Property t10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt10
            End Get
        End Property

        ''' <summary>
        ''' t11Column to t15Column back the helper pairs Ist11Null/Sett11Null up to
        ''' Ist15Null/Sett15Null, with one column for each pair.
        ''' </summary>
        Public ReadOnly Property t11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt11
            End Get
        End Property

        Public ReadOnly Property t12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt12
            End Get
        End Property

        Public ReadOnly Property t13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt13
            End Get
        End Property

        Public ReadOnly Property t14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt14
            End Get
        End Property

        Public ReadOnly Property t15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt15
            End Get
        End Property

        ''' <summary>
        ''' o1Column to o10Column back the helper pairs Iso1Null/Seto1Null up to
        ''' Iso10Null/Seto10Null.
        ''' </summary>
        Public ReadOnly Property o1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columno1
            End Get
        End Property

        Public ReadOnly Property o2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columno2
            End Get
        End Property

        Public ReadOnly Property o3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columno3
            End Get
        End Property

        Public ReadOnly Property o4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columno4
            End Get
        End Property

        Public ReadOnly Property o5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columno5
            End Get
        End Property

        Public ReadOnly Property o6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columno6
            End Get
        End Property

        Public ReadOnly Property o7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columno7
            End Get
        End Property

        Public ReadOnly Property o8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columno8
            End Get
        End Property

        Public ReadOnly Property o9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columno9
            End Get
        End Property

        Public ReadOnly Property o10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columno10
            End Get
        End Property

        ''' <summary>
        ''' n1Column to n9Column are reached through these accessors and the DataRow indexer.
        ''' </summary>
        Public ReadOnly Property n1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn1
            End Get
        End Property

        Public ReadOnly Property n2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn2
            End Get
        End Property

        Public ReadOnly Property n3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn3
            End Get
        End Property

        Public ReadOnly Property n4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn4
            End Get
        End Property

        Public ReadOnly Property n5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn5
            End Get
        End Property

        Public ReadOnly Property n6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn6
            End Get
        End Property

        Public ReadOnly Property n7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn7
            End Get
        End Property

        Public ReadOnly Property n8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn8
            End Get
        End Property

        Public ReadOnly Property n9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn9
            End Get
        End Property

        ''' <summary>
        ''' Used by A_GlobSetupRow.Isn10Null and Setn10Null.
        ''' </summary>
        Public ReadOnly Property n10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn10
            End Get
        End Property

        ''' <summary>
        ''' d1Column to d5Column return the fields bound to d1 to d5, for use with the DataRow
        ''' indexer.
        ''' </summary>
        Public ReadOnly Property d1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd1
            End Get
        End Property

        Public ReadOnly Property d2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd2
            End Get
        End Property

        Public ReadOnly Property d3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd3
            End Get
        End Property

        Public ReadOnly Property d4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd4
            End Get
        End Property

        Public ReadOnly Property d5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnd5
            End Get
        End Property

        ''' <summary>
        ''' m1Column to m3Column follow the same pattern: each is a plain return of a field set by
        ''' InitVars.
        ''' </summary>
        Public ReadOnly Property m1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm1
            End Get
        End Property

        Public ReadOnly Property m2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm2
            End Get
        End Property

        Public ReadOnly Property m3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm3
            End Get
        End Property

        ''' <summary>
        ''' L1Column and L2Column return the fields bound to L1 and L2.
        ''' </summary>
        Public ReadOnly Property L1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL1
            End Get
        End Property

        Public ReadOnly Property L2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL2
            End Get
        End Property

        ''' <summary>
        ''' sn1Column to sn5Column return the fields bound to sn1 to sn5.
        ''' </summary>
        Public ReadOnly Property sn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsn1
            End Get
        End Property

        Public ReadOnly Property sn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsn2
            End Get
        End Property

        Public ReadOnly Property sn3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsn3
            End Get
        End Property

        Public ReadOnly Property sn4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsn4
            End Get
        End Property

        Public ReadOnly Property sn5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsn5
            End Get
        End Property

        ''' <summary>
        ''' st1Column to st5Column back the row helpers Isst1Null to Isst5Null and Setst1Null to
        ''' Setst5Null.
        ''' </summary>
        Public ReadOnly Property st1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst1
            End Get
        End Property

        Public ReadOnly Property st2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst2
            End Get
        End Property

        Public ReadOnly Property st3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst3
            End Get
        End Property

        Public ReadOnly Property st4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst4
            End Get
        End Property

        Public ReadOnly Property st5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst5
            End Get
        End Property

        ''' <summary>
        ''' st6Column to st29Column give the DataColumn objects a caller needs to read those cells
        ''' through the row indexer.
        ''' </summary>
        Public ReadOnly Property st6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst6
            End Get
        End Property

        Public ReadOnly Property st7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst7
            End Get
        End Property

        Public ReadOnly Property st8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst8
            End Get
        End Property

        Public ReadOnly Property st9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst9
            End Get
        End Property

        Public ReadOnly Property st10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst10
            End Get
        End Property

        Public ReadOnly Property st11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst11
            End Get
        End Property

        Public ReadOnly Property st12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst12
            End Get
        End Property

        Public ReadOnly Property st13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst13
            End Get
        End Property

        Public ReadOnly Property st14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst14
            End Get
        End Property

        Public ReadOnly Property st15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst15
            End Get
        End Property

        Public ReadOnly Property st16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst16
            End Get
        End Property

        Public ReadOnly Property st17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst17
            End Get
        End Property

        Public ReadOnly Property st18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst18
            End Get
        End Property

        Public ReadOnly Property st19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst19
            End Get
        End Property

        Public ReadOnly Property st20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst20
            End Get
        End Property

        Public ReadOnly Property st21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst21
            End Get
        End Property

        Public ReadOnly Property st22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst22
            End Get
        End Property

        Public ReadOnly Property st23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst23
            End Get
        End Property

        Public ReadOnly Property st24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst24
            End Get
        End Property

        Public ReadOnly Property st25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst25
            End Get
        End Property

        Public ReadOnly Property st26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst26
            End Get
        End Property

        Public ReadOnly Property st27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst27
            End Get
        End Property

        Public ReadOnly Property st28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst28
            End Get
        End Property

        Public ReadOnly Property st29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnst29
            End Get
        End Property

        ''' <summary>
        ''' EM01Column to EM12Column return the fields bound to EM01 to EM12.
        ''' </summary>
        Public ReadOnly Property EM01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM01
            End Get
        End Property

        Public ReadOnly Property EM02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM02
            End Get
        End Property

        Public ReadOnly Property EM03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM03
            End Get
        End Property

        Public ReadOnly Property EM04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM04
            End Get
        End Property

        Public ReadOnly Property EM05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM05
            End Get
        End Property

        Public ReadOnly Property EM06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM06
            End Get
        End Property

        Public ReadOnly Property EM07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM07
            End Get
        End Property

        Public ReadOnly Property EM08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM08
            End Get
        End Property

        Public ReadOnly Property EM09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM09
            End Get
        End Property

        Public ReadOnly Property EM10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM10
            End Get
        End Property

        Public ReadOnly Property EM11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM11
            End Get
        End Property

        Public ReadOnly Property EM12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM12
            End Get
        End Property

        Public ReadOnly Property e1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columne1
            End Get
        End Property

        ''' <summary>
        ''' Backs A_GlobSetupRow.Logo, IsLogoNull and SetLogoNull, which are the members that reach
        ''' the Logo column through this table.
        ''' </summary>
        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
            End Get
        End Property

        ''' <summary>
        ''' Counts every row in Rows, including rows in Deleted state that have not yet been
        ''' accepted. Browsable(False) keeps this property out of designer property lists.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Makes the table indexable, as in table(0) for the first row. An index outside 0 to Count
        ''' - 1 throws IndexOutOfRangeException, and a row that is not an A_GlobSetupRow makes the
        ''' CType throw InvalidCastException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As A_GlobSetupRow
            Get
                Return CType(Me.Rows(index), A_GlobSetupRow)
            End Get
        End Property

        ''' <summary>
        ''' The four events share A_GlobSetupRowChangeEventHandler, so a handler receives the
        ''' affected A_GlobSetupRow and its DataRowAction together.
        ''' </summary>
        Public Event A_GlobSetupRowChanging As A_GlobSetupRowChangeEventHandler

        Public Event A_GlobSetupRowChanged As A_GlobSetupRowChangeEventHandler

        Public Event A_GlobSetupRowDeleting As A_GlobSetupRowChangeEventHandler

        Public Event A_GlobSetupRowDeleted As A_GlobSetupRowChangeEventHandler

        ''' <summary>
        ''' Rebinds every column field by looking its name up in MyBase.Columns, so the fields point
        ''' at the DataColumn objects the table currently holds. A name with no column yields
        ''' Nothing instead of an exception. For example, if the table held only ID and t1, columnID
        ''' and columnt1 would get objects and the other fields would be Nothing, and a later call
        ''' to Ist10Null would then throw.
        ''' </summary>
        Friend Sub InitVars()
            ' Looking up an unknown name in Columns returns Nothing, so a missing ID column only
            ' shows up when columnID is used later.
            Me.columnID = MyBase.Columns("ID")
            Me.columnt1 = MyBase.Columns("t1")
            Me.columnt2 = MyBase.Columns("t2")
            Me.columnt3 = MyBase.Columns("t3")
            Me.columnt4 = MyBase.Columns("t4")
            Me.columnt5 = MyBase.Columns("t5")
            Me.columnt6 = MyBase.Columns("t6")
            Me.columnt7 = MyBase.Columns("t7")
            Me.columnt8 = MyBase.Columns("t8")
            Me.columnt9 = MyBase.Columns("t9")
            Me.columnt10 = MyBase.Columns("t10")
            Me.columnt11 = MyBase.Columns("t11")
            Me.columnt12 = MyBase.Columns("t12")
            Me.columnt13 = MyBase.Columns("t13")
            Me.columnt14 = MyBase.Columns("t14")
            Me.columnt15 = MyBase.Columns("t15")
            Me.columno1 = MyBase.Columns("o1")
            Me.columno2 = MyBase.Columns("o2")
            Me.columno3 = MyBase.Columns("o3")
            Me.columno4 = MyBase.Columns("o4")
            Me.columno5 = MyBase.Columns("o5")
            Me.columno6 = MyBase.Columns("o6")
            Me.columno7 = MyBase.Columns("o7")
            Me.columno8 = MyBase.Columns("o8")
            Me.columno9 = MyBase.Columns("o9")
            Me.columno10 = MyBase.Columns("o10")
            Me.columnn1 = MyBase.Columns("n1")
            Me.columnn2 = MyBase.Columns("n2")
            Me.columnn3 = MyBase.Columns("n3")
            Me.columnn4 = MyBase.Columns("n4")
            Me.columnn5 = MyBase.Columns("n5")
            Me.columnn6 = MyBase.Columns("n6")
            Me.columnn7 = MyBase.Columns("n7")
            Me.columnn8 = MyBase.Columns("n8")
            Me.columnn9 = MyBase.Columns("n9")
            Me.columnn10 = MyBase.Columns("n10")
            Me.columnd1 = MyBase.Columns("d1")
            Me.columnd2 = MyBase.Columns("d2")
            Me.columnd3 = MyBase.Columns("d3")
            Me.columnd4 = MyBase.Columns("d4")
            Me.columnd5 = MyBase.Columns("d5")
            Me.columnm1 = MyBase.Columns("m1")
            Me.columnm2 = MyBase.Columns("m2")
            Me.columnm3 = MyBase.Columns("m3")
            Me.columnL1 = MyBase.Columns("L1")
            Me.columnL2 = MyBase.Columns("L2")
            Me.columnsn1 = MyBase.Columns("sn1")
            Me.columnsn2 = MyBase.Columns("sn2")
            Me.columnsn3 = MyBase.Columns("sn3")
            Me.columnsn4 = MyBase.Columns("sn4")
            Me.columnsn5 = MyBase.Columns("sn5")
            Me.columnst1 = MyBase.Columns("st1")
            Me.columnst2 = MyBase.Columns("st2")
            Me.columnst3 = MyBase.Columns("st3")
            Me.columnst4 = MyBase.Columns("st4")
            Me.columnst5 = MyBase.Columns("st5")
            Me.columnst6 = MyBase.Columns("st6")
            Me.columnst7 = MyBase.Columns("st7")
            Me.columnst8 = MyBase.Columns("st8")
            Me.columnst9 = MyBase.Columns("st9")
            Me.columnst10 = MyBase.Columns("st10")
            Me.columnst11 = MyBase.Columns("st11")
            Me.columnst12 = MyBase.Columns("st12")
            Me.columnst13 = MyBase.Columns("st13")
            Me.columnst14 = MyBase.Columns("st14")
            Me.columnst15 = MyBase.Columns("st15")
            Me.columnst16 = MyBase.Columns("st16")
            Me.columnst17 = MyBase.Columns("st17")
            Me.columnst18 = MyBase.Columns("st18")
            Me.columnst19 = MyBase.Columns("st19")
            Me.columnst20 = MyBase.Columns("st20")
            Me.columnst21 = MyBase.Columns("st21")
            Me.columnst22 = MyBase.Columns("st22")
            Me.columnst23 = MyBase.Columns("st23")
            Me.columnst24 = MyBase.Columns("st24")
            Me.columnst25 = MyBase.Columns("st25")
            Me.columnst26 = MyBase.Columns("st26")
            Me.columnst27 = MyBase.Columns("st27")
            Me.columnst28 = MyBase.Columns("st28")
            Me.columnst29 = MyBase.Columns("st29")
            Me.columnEM01 = MyBase.Columns("EM01")
            Me.columnEM02 = MyBase.Columns("EM02")
            Me.columnEM03 = MyBase.Columns("EM03")
            Me.columnEM04 = MyBase.Columns("EM04")
            Me.columnEM05 = MyBase.Columns("EM05")
            Me.columnEM06 = MyBase.Columns("EM06")
            Me.columnEM07 = MyBase.Columns("EM07")
            Me.columnEM08 = MyBase.Columns("EM08")
            Me.columnEM09 = MyBase.Columns("EM09")
            Me.columnEM10 = MyBase.Columns("EM10")
            Me.columnEM11 = MyBase.Columns("EM11")
            Me.columnEM12 = MyBase.Columns("EM12")
            ' e1 to e10 are bound in sequence, like the other groups. Each assignment does not
            ' depend on the previous ones.
            Me.columne1 = MyBase.Columns("e1")
            Me.columne2 = MyBase.Columns("e2")
            Me.columne3 = MyBase.Columns("e3")
            Me.columne4 = MyBase.Columns("e4")
            Me.columne5 = MyBase.Columns("e5")
            Me.columne6 = MyBase.Columns("e6")
            Me.columne7 = MyBase.Columns("e7")
            Me.columne8 = MyBase.Columns("e8")
            Me.columne9 = MyBase.Columns("e9")
            Me.columne10 = MyBase.Columns("e10")
            Me.columnst30 = MyBase.Columns("st30")
            ' Each line is a separate lookup, so the order of these assignments does not matter.
            ' Logo comes last only by its place in the list.
            Me.columnLogo = MyBase.Columns("Logo")
        End Sub
    End Class

    Partial Public Class A_GlobSetupRow

        ''' <summary>
        ''' Tests the current value of t10 and returns True only when the cell holds DBNull.Value,
        ''' so a stored zero or False counts as not null. On a row in Deleted state, IsNull throws
        ''' DeletedRowInaccessibleException.
        ''' </summary>
        Public Function Ist10Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.t10Column)
        End Function

        ''' <summary>
        ''' Stores DBNull.Value through the row indexer. This raises the usual column and row change
        ''' events, and a column with AllowDBNull set to False rejects the value with
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub Sett10Null()
            Me(Me.tableA_GlobSetup.t10Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Use this test before converting the t11 cell to a typed value, because the conversion
        ''' cannot take DBNull.
        ''' </summary>
        Public Function Ist11Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.t11Column)
        End Function

        ''' <summary>
        ''' Clears t11. Ist11Null then returns True until another value is written.
        ''' </summary>
        Public Sub Sett11Null()
            Me(Me.tableA_GlobSetup.t11Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Gives the same DBNull test for t12 through t12Column.
        ''' </summary>
        Public Function Ist12Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.t12Column)
        End Function

        Public Sub Sett12Null()
            Me(Me.tableA_GlobSetup.t12Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Gives the same DBNull test for t13. The column comes from the A_GlobSetup table that the
        ''' row belongs to.
        ''' </summary>
        Public Function Ist13Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.t13Column)
        End Function

        Public Sub Sett13Null()
            Me(Me.tableA_GlobSetup.t13Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Gives the same DBNull test for t14.
        ''' </summary>
        Public Function Ist14Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.t14Column)
        End Function

        Public Sub Sett14Null()
            Me(Me.tableA_GlobSetup.t14Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' t15 is the last of the t columns that has a helper pair in this row class.
        ''' </summary>
        Public Function Ist15Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.t15Column)
        End Function

        Public Sub Sett15Null()
            Me(Me.tableA_GlobSetup.t15Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' o1 to o10 are tested in the same way: True only for DBNull.Value, never for a default
        ''' value stored in the cell.
        ''' </summary>
        Public Function Iso1Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.o1Column)
        End Function

        ''' <summary>
        ''' Clears o1 by storing DBNull.Value. Iso1Null returns True afterwards until another value
        ''' is written.
        ''' </summary>
        Public Sub Seto1Null()
            Me(Me.tableA_GlobSetup.o1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iso2Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.o2Column)
        End Function

        Public Sub Seto2Null()
            Me(Me.tableA_GlobSetup.o2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iso3Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.o3Column)
        End Function

        Public Sub Seto3Null()
            Me(Me.tableA_GlobSetup.o3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iso4Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.o4Column)
        End Function

        Public Sub Seto4Null()
            Me(Me.tableA_GlobSetup.o4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iso5Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.o5Column)
        End Function

        Public Sub Seto5Null()
            Me(Me.tableA_GlobSetup.o5Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests o6. A failing column lookup in InitVars would show up here as an exception instead
        ''' of False.
        ''' </summary>
        Public Function Iso6Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.o6Column)
        End Function

        Public Sub Seto6Null()
            Me(Me.tableA_GlobSetup.o6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iso7Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.o7Column)
        End Function

        Public Sub Seto7Null()
            Me(Me.tableA_GlobSetup.o7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iso8Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.o8Column)
        End Function

        Public Sub Seto8Null()
            Me(Me.tableA_GlobSetup.o8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Iso9Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.o9Column)
        End Function

        Public Sub Seto9Null()
            Me(Me.tableA_GlobSetup.o9Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' o10 is the last of the ten o checks.
        ''' </summary>
        Public Function Iso10Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.o10Column)
        End Function

        ''' <summary>
        ''' Clears o10. Like the other setters, this counts as a change to the row, so RowState
        ''' moves from Unchanged to Modified.
        ''' </summary>
        Public Sub Seto10Null()
            Me(Me.tableA_GlobSetup.o10Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests n10 through n10Column, which InitVars binds to the column named n10.
        ''' </summary>
        Public Function Isn10Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.n10Column)
        End Function

        ''' <summary>
        ''' Clears n10 by storing DBNull.Value through the indexer.
        ''' </summary>
        Public Sub Setn10Null()
            Me(Me.tableA_GlobSetup.n10Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests st1. st1 to st5 have paired test and clear helpers here.
        ''' </summary>
        Public Function Isst1Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.st1Column)
        End Function

        ''' <summary>
        ''' Clears st1. A column that disallows nulls rejects this with NoNullAllowedException.
        ''' </summary>
        Public Sub Setst1Null()
            Me(Me.tableA_GlobSetup.st1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isst2Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.st2Column)
        End Function

        Public Sub Setst2Null()
            Me(Me.tableA_GlobSetup.st2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isst3Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.st3Column)
        End Function

        Public Sub Setst3Null()
            Me(Me.tableA_GlobSetup.st3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Isst4Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.st4Column)
        End Function

        Public Sub Setst4Null()
            Me(Me.tableA_GlobSetup.st4Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' st5 is the last st column with helpers in this row class.
        ''' </summary>
        Public Function Isst5Null() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.st5Column)
        End Function

        Public Sub Setst5Null()
            Me(Me.tableA_GlobSetup.st5Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads Logo as a Byte array. The CType cannot convert DBNull, so on a null cell the
        ''' getter throws InvalidCastException; test IsLogoNull first.
        ''' </summary>
        Public Property Logo() As Byte()
            Get
                Return CType(Me(Me.tableA_GlobSetup.LogoColumn), Byte())
            End Get
            Set
                ' Writes the array through the row indexer, which checks it against the Logo
                ' column and raises change events.
                Me(Me.tableA_GlobSetup.LogoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True when Logo holds DBNull.Value. This is the check that keeps the Logo getter
        ''' from throwing.
        ''' </summary>
        Public Function IsLogoNull() As Boolean
            Return Me.IsNull(Me.tableA_GlobSetup.LogoColumn)
        End Function

        ''' <summary>
        ''' Clears Logo. After this, reading Logo throws until a new array is stored.
        ''' </summary>
        Public Sub SetLogoNull()
            Me(Me.tableA_GlobSetup.LogoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Signature for the A_GlobSetup row events: the sender, plus an A_GlobSetupRowChangeEvent
    ''' carrying the row and the action.
    ''' </summary>
    Public Delegate Sub A_GlobSetupRowChangeEventHandler(ByVal sender As Object, ByVal e As A_GlobSetupRowChangeEvent)

    ''' <summary>
    ''' Event data that cannot change after construction. The row and action are set in the
    ''' constructor and exposed only read-only.
    ''' </summary>
    Public Class A_GlobSetupRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As A_GlobSetupRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both arguments as given, without checks, so Row is Nothing if the caller passes
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal row As A_GlobSetupRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the row the event is about, typed as A_GlobSetupRow so a handler needs no cast.
        ''' </summary>
        Public ReadOnly Property Row() As A_GlobSetupRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Tells the handler what happened to the row, as a DataRowAction value such as Add, Change
        ''' or Delete.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class W_OrdinamentiRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed view of this row's table. It is set once in the constructor, so each member
        ''' reaches its DataColumn without casting Me.Table again.
        ''' </summary>
        Private tableW_Ordinamenti As W_OrdinamentiDataTable

        ''' <summary>
        ''' Friend keeps other assemblies from creating rows directly. The DataRowBuilder comes from
        ''' the DataTable when it makes a new row, and the CType below throws InvalidCastException
        ''' if that table is not a W_OrdinamentiDataTable.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor ties the row to the builder's table, which is what makes
            ' Me.Table valid on the next line.
            MyBase.New(rb)
            Me.tableW_Ordinamenti = CType(Me.Table, W_OrdinamentiDataTable)
        End Sub

        ''' <summary>
        ''' Reads IdUtente as an Integer. A DBNull cell makes the CType throw InvalidCastException,
        ''' so test IsIdUtenteNull first.
        ''' </summary>
        Public Property IdUtente() As Integer
            Get
                Return CType(Me(Me.tableW_Ordinamenti.IdUtenteColumn), Integer)
            End Get
            Set
                ' Stores the Integer through the row indexer, which checks it against the column
                ' type and raises change events.
                Me(Me.tableW_Ordinamenti.IdUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True only when IdUtente holds DBNull.Value, so a stored 0 is a real value.
        ''' </summary>
        Public Function IsIdUtenteNull() As Boolean
            Return Me.IsNull(Me.tableW_Ordinamenti.IdUtenteColumn)
        End Function

        ''' <summary>
        ''' Clears IdUtente. After this the IdUtente getter throws until a number is written again.
        ''' </summary>
        Public Sub SetIdUtenteNull()
            Me(Me.tableW_Ordinamenti.IdUtenteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads CodDipendente as an Integer. It throws InvalidCastException on DBNull, just like
        ''' IdUtente.
        ''' </summary>
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableW_Ordinamenti.CodDipendenteColumn), Integer)
            End Get
            Set
                ' Writes CodDipendente through the indexer. The change raises events and marks the
                ' row as changed.
                Me(Me.tableW_Ordinamenti.CodDipendenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guard for the CodDipendente getter: True means reading the property would throw.
        ''' </summary>
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableW_Ordinamenti.CodDipendenteColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull.Value in CodDipendente. A column with AllowDBNull set to False rejects it.
        ''' </summary>
        Public Sub SetCodDipendenteNull()
            Me(Me.tableW_Ordinamenti.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Liv1 for DBNull.Value through Liv1Column.
        ''' </summary>
        Public Function IsLiv1Null() As Boolean
            Return Me.IsNull(Me.tableW_Ordinamenti.Liv1Column)
        End Function

        ''' <summary>
        ''' Clears Liv1. Liv1, Liv2 and Liv3 each have their own test and clear pair.
        ''' </summary>
        Public Sub SetLiv1Null()
            Me(Me.tableW_Ordinamenti.Liv1Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Liv2 for DBNull.Value.
        ''' </summary>
        Public Function IsLiv2Null() As Boolean
            Return Me.IsNull(Me.tableW_Ordinamenti.Liv2Column)
        End Function

        Public Sub SetLiv2Null()
            Me(Me.tableW_Ordinamenti.Liv2Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Liv3 for DBNull.Value.
        ''' </summary>
        Public Function IsLiv3Null() As Boolean
            Return Me.IsNull(Me.tableW_Ordinamenti.Liv3Column)
        End Function

        ''' <summary>
        ''' Clears Liv3 by storing DBNull.Value through the indexer.
        ''' </summary>
        Public Sub SetLiv3Null()
            Me(Me.tableW_Ordinamenti.Liv3Column) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Signature for the W_Ordinamenti row events: the sender, plus a W_OrdinamentiRowChangeEvent.
    ''' </summary>
    Public Delegate Sub W_OrdinamentiRowChangeEventHandler(ByVal sender As Object, ByVal e As W_OrdinamentiRowChangeEvent)

    ''' <summary>
    ''' Event data holding a W_OrdinamentiRow and a DataRowAction. Both are fixed when it is
    ''' constructed.
    ''' </summary>
    Public Class W_OrdinamentiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As W_OrdinamentiRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action as passed, with no validation.
        ''' </summary>
        Public Sub New(ByVal row As W_OrdinamentiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the affected row already typed as W_OrdinamentiRow.
        ''' </summary>
        Public ReadOnly Property Row() As W_OrdinamentiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the DataRowAction that describes the change to the row.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class W_TmpStampaDataTable

        ''' <summary>
        ''' Names the table W_TmpStampa and then initializes it. This is the constructor
        ''' AppGen.InitClass calls.
        ''' </summary>
        Public Sub New()
            Me.TableName = "W_TmpStampa"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from an existing table, which must belong to a DataSet: if
        ''' table.DataSet is Nothing, the comparisons below throw NullReferenceException. These
        ''' lines copy no columns and no rows.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Copies the name unchanged, so this table and its source could not both be in one
            ' DataSet's Tables.
            Me.TableName = table.TableName
            ' Copies CaseSensitive only when the source differs from its DataSet. Otherwise this
            ' table keeps following the setting of whatever DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compares locales by their ToString names. For example, it-IT against en-US differ,
            ' so it-IT is copied, while two it-IT cultures count as equal and Locale is left to
            ' follow the DataSet.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Copies Namespace only when the source table's namespace differs from its DataSet's
            ' namespace.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without comparison, because neither is
            ' compared with a DataSet value here.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' IDUtente is at index 0 of the ItemArray that AddW_TmpStampaRow builds.
        ''' W_TmpStampaRow.IDUtente and its null helpers use this accessor.
        ''' </summary>
        Public ReadOnly Property IDUtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUtente
            End Get
        End Property

        ''' <summary>
        ''' IDRiga is at index 1 and is the only Long parameter of AddW_TmpStampaRow.
        ''' </summary>
        Public ReadOnly Property IDRigaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDRiga
            End Get
        End Property

        ''' <summary>
        ''' CodErogante is at index 2 of AddW_TmpStampaRow's ItemArray, passed as an Integer.
        ''' </summary>
        Public ReadOnly Property CodEroganteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodErogante
            End Get
        End Property

        ''' <summary>
        ''' CodDipendente is at index 3, passed as an Integer.
        ''' </summary>
        Public ReadOnly Property CodDipendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDipendente
            End Get
        End Property

        ''' <summary>
        ''' Pagina is at index 4, passed as an Integer.
        ''' </summary>
        Public ReadOnly Property PaginaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPagina
            End Get
        End Property

        ''' <summary>
        ''' Modello is at index 5, passed as an Integer.
        ''' </summary>
        Public ReadOnly Property ModelloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModello
            End Get
        End Property

        ''' <summary>
        ''' Quadro is at index 6 and is the last Integer before the String columns.
        ''' </summary>
        Public ReadOnly Property QuadroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuadro
            End Get
        End Property

        ''' <summary>
        ''' Livello1 is at index 7, passed as a String.
        ''' </summary>
        Public ReadOnly Property Livello1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLivello1
            End Get
        End Property

        ''' <summary>
        ''' Livello2 is at index 8, passed as a String.
        ''' </summary>
        Public ReadOnly Property Livello2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLivello2
            End Get
        End Property

        ''' <summary>
        ''' Livello3 is at index 9, passed as a String.
        ''' </summary>
        Public ReadOnly Property Livello3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLivello3
            End Get
        End Property

        ''' <summary>
        ''' TipoOrdinamento is at index 10, passed as a String.
        ''' </summary>
        Public ReadOnly Property TipoOrdinamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoOrdinamento
            End Get
        End Property

        ''' <summary>
        ''' Ordinamento is at index 11, the last column before the TMP block.
        ''' </summary>
        Public ReadOnly Property OrdinamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrdinamento
            End Get
        End Property

        ''' <summary>
        ''' TMP001 is at index 12. In general TMPk sits at index 11 + k, so TMP100 is at 111 and
        ''' TMP200 at 211. Every TMP parameter is a String.
        ''' </summary>
        Public ReadOnly Property TMP001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP001
            End Get
        End Property

        Public ReadOnly Property TMP002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP002
            End Get
        End Property

        Public ReadOnly Property TMP003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP003
            End Get
        End Property

        Public ReadOnly Property TMP004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP004
            End Get
        End Property

        Public ReadOnly Property TMP005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP005
            End Get
        End Property

        Public ReadOnly Property TMP006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP006
            End Get
        End Property

        Public ReadOnly Property TMP007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP007
            End Get
        End Property

        Public ReadOnly Property TMP008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP008
            End Get
        End Property

        Public ReadOnly Property TMP009Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP009
            End Get
        End Property

        Public ReadOnly Property TMP010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP010
            End Get
        End Property

        Public ReadOnly Property TMP011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP011
            End Get
        End Property

        Public ReadOnly Property TMP012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP012
            End Get
        End Property

        Public ReadOnly Property TMP013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP013
            End Get
        End Property

        Public ReadOnly Property TMP014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP014
            End Get
        End Property

        Public ReadOnly Property TMP015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP015
            End Get
        End Property

        Public ReadOnly Property TMP016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP016
            End Get
        End Property

        Public ReadOnly Property TMP017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP017
            End Get
        End Property

        Public ReadOnly Property TMP018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP018
            End Get
        End Property

        Public ReadOnly Property TMP019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP019
            End Get
        End Property

        Public ReadOnly Property TMP020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP020
            End Get
        End Property

        Public ReadOnly Property TMP021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP021
            End Get
        End Property

        Public ReadOnly Property TMP022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP022
            End Get
        End Property

        Public ReadOnly Property TMP023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP023
            End Get
        End Property

        Public ReadOnly Property TMP024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP024
            End Get
        End Property

        ''' <summary>
        ''' TMP025 is at index 36 of the ItemArray (11 + 25).
        ''' </summary>
        Public ReadOnly Property TMP025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP025
            End Get
        End Property

        Public ReadOnly Property TMP026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP026
            End Get
        End Property

        Public ReadOnly Property TMP027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP027
            End Get
        End Property

        Public ReadOnly Property TMP028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP028
            End Get
        End Property

        Public ReadOnly Property TMP029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP029
            End Get
        End Property

        Public ReadOnly Property TMP030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP030
            End Get
        End Property

        Public ReadOnly Property TMP031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP031
            End Get
        End Property

        Public ReadOnly Property TMP032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP032
            End Get
        End Property

        Public ReadOnly Property TMP033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP033
            End Get
        End Property

        Public ReadOnly Property TMP034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP034
            End Get
        End Property

        Public ReadOnly Property TMP035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP035
            End Get
        End Property

        Public ReadOnly Property TMP036Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP036
            End Get
        End Property

        Public ReadOnly Property TMP037Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP037
            End Get
        End Property

        Public ReadOnly Property TMP038Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP038
            End Get
        End Property

        Public ReadOnly Property TMP039Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP039
            End Get
        End Property

        Public ReadOnly Property TMP040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP040
            End Get
        End Property

        Public ReadOnly Property TMP041Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP041
            End Get
        End Property

        Public ReadOnly Property TMP042Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP042
            End Get
        End Property

        Public ReadOnly Property TMP043Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP043
            End Get
        End Property

        Public ReadOnly Property TMP044Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP044
            End Get
        End Property

        Public ReadOnly Property TMP045Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP045
            End Get
        End Property

        Public ReadOnly Property TMP046Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP046
            End Get
        End Property

        Public ReadOnly Property TMP047Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP047
            End Get
        End Property

        Public ReadOnly Property TMP048Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP048
            End Get
        End Property

        Public ReadOnly Property TMP049Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP049
            End Get
        End Property

        ''' <summary>
        ''' TMP050 is at index 61 (11 + 50).
        ''' </summary>
        Public ReadOnly Property TMP050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP050
            End Get
        End Property

        Public ReadOnly Property TMP051Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP051
            End Get
        End Property

        Public ReadOnly Property TMP052Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP052
            End Get
        End Property

        Public ReadOnly Property TMP053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP053
            End Get
        End Property

        Public ReadOnly Property TMP054Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP054
            End Get
        End Property

        Public ReadOnly Property TMP055Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP055
            End Get
        End Property

        Public ReadOnly Property TMP056Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP056
            End Get
        End Property

        Public ReadOnly Property TMP057Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP057
            End Get
        End Property

        Public ReadOnly Property TMP058Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP058
            End Get
        End Property

        Public ReadOnly Property TMP059Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP059
            End Get
        End Property

        Public ReadOnly Property TMP060Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP060
            End Get
        End Property

        Public ReadOnly Property TMP061Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP061
            End Get
        End Property

        Public ReadOnly Property TMP062Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP062
            End Get
        End Property

        Public ReadOnly Property TMP063Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP063
            End Get
        End Property

        Public ReadOnly Property TMP064Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP064
            End Get
        End Property

        Public ReadOnly Property TMP065Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP065
            End Get
        End Property

        Public ReadOnly Property TMP066Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP066
            End Get
        End Property

        Public ReadOnly Property TMP067Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP067
            End Get
        End Property

        Public ReadOnly Property TMP068Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP068
            End Get
        End Property

        Public ReadOnly Property TMP069Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP069
            End Get
        End Property

        Public ReadOnly Property TMP070Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP070
            End Get
        End Property

        Public ReadOnly Property TMP071Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP071
            End Get
        End Property

        Public ReadOnly Property TMP072Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP072
            End Get
        End Property

        Public ReadOnly Property TMP073Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP073
            End Get
        End Property

        Public ReadOnly Property TMP074Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP074
            End Get
        End Property

        ''' <summary>
        ''' TMP075 is at index 86 (11 + 75).
        ''' </summary>
        Public ReadOnly Property TMP075Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP075
            End Get
        End Property

        Public ReadOnly Property TMP076Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP076
            End Get
        End Property

        Public ReadOnly Property TMP077Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP077
            End Get
        End Property

        Public ReadOnly Property TMP078Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP078
            End Get
        End Property

        Public ReadOnly Property TMP079Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP079
            End Get
        End Property

        Public ReadOnly Property TMP080Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP080
            End Get
        End Property

        Public ReadOnly Property TMP081Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP081
            End Get
        End Property

        Public ReadOnly Property TMP082Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP082
            End Get
        End Property

        Public ReadOnly Property TMP083Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP083
            End Get
        End Property

        Public ReadOnly Property TMP084Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP084
            End Get
        End Property

        Public ReadOnly Property TMP085Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP085
            End Get
        End Property

        Public ReadOnly Property TMP086Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP086
            End Get
        End Property

        Public ReadOnly Property TMP087Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP087
            End Get
        End Property

        Public ReadOnly Property TMP088Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP088
            End Get
        End Property

        Public ReadOnly Property TMP089Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP089
            End Get
        End Property

        Public ReadOnly Property TMP090Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP090
            End Get
        End Property

        Public ReadOnly Property TMP091Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP091
            End Get
        End Property

        Public ReadOnly Property TMP092Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP092
            End Get
        End Property

        Public ReadOnly Property TMP093Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP093
            End Get
        End Property

        Public ReadOnly Property TMP094Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP094
            End Get
        End Property

        Public ReadOnly Property TMP095Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP095
            End Get
        End Property

        Public ReadOnly Property TMP096Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP096
            End Get
        End Property

        Public ReadOnly Property TMP097Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP097
            End Get
        End Property

        Public ReadOnly Property TMP098Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP098
            End Get
        End Property

        Public ReadOnly Property TMP099Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP099
            End Get
        End Property

        ''' <summary>
        ''' TMP100 is at index 111 (11 + 100), halfway through the TMP block.
        ''' </summary>
        Public ReadOnly Property TMP100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP100
            End Get
        End Property

        Public ReadOnly Property TMP101Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP101
            End Get
        End Property

        Public ReadOnly Property TMP102Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP102
            End Get
        End Property

        Public ReadOnly Property TMP103Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP103
            End Get
        End Property

        Public ReadOnly Property TMP104Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP104
            End Get
        End Property

        Public ReadOnly Property TMP105Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP105
            End Get
        End Property

        Public ReadOnly Property TMP106Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP106
            End Get
        End Property

        Public ReadOnly Property TMP107Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP107
            End Get
        End Property

        Public ReadOnly Property TMP108Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP108
            End Get
        End Property

        Public ReadOnly Property TMP109Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP109
            End Get
        End Property

        Public ReadOnly Property TMP110Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP110
            End Get
        End Property

        Public ReadOnly Property TMP111Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP111
            End Get
        End Property

        Public ReadOnly Property TMP112Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP112
            End Get
        End Property

        Public ReadOnly Property TMP113Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP113
            End Get
        End Property

        Public ReadOnly Property TMP114Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP114
            End Get
        End Property

        Public ReadOnly Property TMP115Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP115
            End Get
        End Property

        Public ReadOnly Property TMP116Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP116
            End Get
        End Property

        Public ReadOnly Property TMP117Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP117
            End Get
        End Property

        Public ReadOnly Property TMP118Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP118
            End Get
        End Property

        Public ReadOnly Property TMP119Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP119
            End Get
        End Property

        Public ReadOnly Property TMP120Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP120
            End Get
        End Property

        Public ReadOnly Property TMP121Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP121
            End Get
        End Property

        Public ReadOnly Property TMP122Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP122
            End Get
        End Property

        Public ReadOnly Property TMP123Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP123
            End Get
        End Property

        Public ReadOnly Property TMP124Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP124
            End Get
        End Property

        ''' <summary>
        ''' TMP125 is at index 136 (11 + 125).
        ''' </summary>
        Public ReadOnly Property TMP125Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP125
            End Get
        End Property

        Public ReadOnly Property TMP126Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP126
            End Get
        End Property

        Public ReadOnly Property TMP127Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP127
            End Get
        End Property

        Public ReadOnly Property TMP128Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP128
            End Get
        End Property

        Public ReadOnly Property TMP129Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP129
            End Get
        End Property

        Public ReadOnly Property TMP130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP130
            End Get
        End Property

        Public ReadOnly Property TMP131Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP131
            End Get
        End Property

        Public ReadOnly Property TMP132Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP132
            End Get
        End Property

        Public ReadOnly Property TMP133Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP133
            End Get
        End Property

        Public ReadOnly Property TMP134Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP134
            End Get
        End Property

        Public ReadOnly Property TMP135Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP135
            End Get
        End Property

        Public ReadOnly Property TMP136Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP136
            End Get
        End Property

        Public ReadOnly Property TMP137Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP137
            End Get
        End Property

        Public ReadOnly Property TMP138Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP138
            End Get
        End Property

        Public ReadOnly Property TMP139Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP139
            End Get
        End Property

        Public ReadOnly Property TMP140Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP140
            End Get
        End Property

        Public ReadOnly Property TMP141Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP141
            End Get
        End Property

        Public ReadOnly Property TMP142Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP142
            End Get
        End Property

        Public ReadOnly Property TMP143Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP143
            End Get
        End Property

        Public ReadOnly Property TMP144Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP144
            End Get
        End Property

        Public ReadOnly Property TMP145Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP145
            End Get
        End Property

        Public ReadOnly Property TMP146Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP146
            End Get
        End Property

        Public ReadOnly Property TMP147Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP147
            End Get
        End Property

        Public ReadOnly Property TMP148Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP148
            End Get
        End Property

        Public ReadOnly Property TMP149Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP149
            End Get
        End Property

        ''' <summary>
        ''' TMP150 is at index 161 (11 + 150).
        ''' </summary>
        Public ReadOnly Property TMP150Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP150
            End Get
        End Property

        Public ReadOnly Property TMP151Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP151
            End Get
        End Property

        Public ReadOnly Property TMP152Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP152
            End Get
        End Property

        Public ReadOnly Property TMP153Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP153
            End Get
        End Property

        Public ReadOnly Property TMP154Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP154
            End Get
        End Property

        Public ReadOnly Property TMP155Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP155
            End Get
        End Property

        Public ReadOnly Property TMP156Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP156
            End Get
        End Property

        Public ReadOnly Property TMP157Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP157
            End Get
        End Property

        Public ReadOnly Property TMP158Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP158
            End Get
        End Property

        Public ReadOnly Property TMP159Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP159
            End Get
        End Property

        Public ReadOnly Property TMP160Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP160
            End Get
        End Property

        Public ReadOnly Property TMP161Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP161
            End Get
        End Property

        Public ReadOnly Property TMP162Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP162
            End Get
        End Property

        Public ReadOnly Property TMP163Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP163
            End Get
        End Property

        Public ReadOnly Property TMP164Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP164
            End Get
        End Property

        Public ReadOnly Property TMP165Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP165
            End Get
        End Property

        Public ReadOnly Property TMP166Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP166
            End Get
        End Property

        Public ReadOnly Property TMP167Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP167
            End Get
        End Property

        Public ReadOnly Property TMP168Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP168
            End Get
        End Property

        Public ReadOnly Property TMP169Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP169
            End Get
        End Property

        Public ReadOnly Property TMP170Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP170
            End Get
        End Property

        Public ReadOnly Property TMP171Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP171
            End Get
        End Property

        Public ReadOnly Property TMP172Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP172
            End Get
        End Property

        Public ReadOnly Property TMP173Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP173
            End Get
        End Property

        Public ReadOnly Property TMP174Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP174
            End Get
        End Property

        ''' <summary>
        ''' TMP175 is at index 186 (11 + 175).
        ''' </summary>
        Public ReadOnly Property TMP175Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP175
            End Get
        End Property

        Public ReadOnly Property TMP176Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP176
            End Get
        End Property

        Public ReadOnly Property TMP177Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP177
            End Get
        End Property

        Public ReadOnly Property TMP178Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP178
            End Get
        End Property

        Public ReadOnly Property TMP179Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP179
            End Get
        End Property

        Public ReadOnly Property TMP180Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP180
            End Get
        End Property

        Public ReadOnly Property TMP181Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP181
            End Get
        End Property

        Public ReadOnly Property TMP182Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP182
            End Get
        End Property

        Public ReadOnly Property TMP183Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP183
            End Get
        End Property

        Public ReadOnly Property TMP184Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP184
            End Get
        End Property

        Public ReadOnly Property TMP185Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP185
            End Get
        End Property

        Public ReadOnly Property TMP186Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP186
            End Get
        End Property

        Public ReadOnly Property TMP187Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP187
            End Get
        End Property

        Public ReadOnly Property TMP188Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP188
            End Get
        End Property

        Public ReadOnly Property TMP189Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP189
            End Get
        End Property

        Public ReadOnly Property TMP190Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP190
            End Get
        End Property

        Public ReadOnly Property TMP191Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP191
            End Get
        End Property

        Public ReadOnly Property TMP192Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP192
            End Get
        End Property

        Public ReadOnly Property TMP193Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP193
            End Get
        End Property

        Public ReadOnly Property TMP194Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP194
            End Get
        End Property

        Public ReadOnly Property TMP195Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP195
            End Get
        End Property

        Public ReadOnly Property TMP196Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP196
            End Get
        End Property

        Public ReadOnly Property TMP197Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP197
            End Get
        End Property

        Public ReadOnly Property TMP198Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP198
            End Get
        End Property

        Public ReadOnly Property TMP199Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP199
            End Get
        End Property

        ''' <summary>
        ''' TMP200 is at index 211 and is the last TMP value. Note follows at 212.
        ''' </summary>
        Public ReadOnly Property TMP200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTMP200
            End Get
        End Property

        ''' <summary>
        ''' Note is at index 212, the String that comes after TMP200 in AddW_TmpStampaRow.
        ''' </summary>
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property

        ''' <summary>
        ''' t01 is at index 213 and is passed as a Boolean. tk sits at 212 + k, so t30 is at 242.
        ''' </summary>
        Public ReadOnly Property t01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt01
            End Get
        End Property

        Public ReadOnly Property t02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt02
            End Get
        End Property

        Public ReadOnly Property t03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt03
            End Get
        End Property

        Public ReadOnly Property t04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt04
            End Get
        End Property

        Public ReadOnly Property t05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt05
            End Get
        End Property

        Public ReadOnly Property t06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt06
            End Get
        End Property

        Public ReadOnly Property t07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt07
            End Get
        End Property

        Public ReadOnly Property t08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt08
            End Get
        End Property

        Public ReadOnly Property t09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt09
            End Get
        End Property

        ''' <summary>
        ''' t10 is at index 222 (212 + 10).
        ''' </summary>
        Public ReadOnly Property t10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt10
            End Get
        End Property

        Public ReadOnly Property t11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt11
            End Get
        End Property

        Public ReadOnly Property t12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt12
            End Get
        End Property

        Public ReadOnly Property t13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt13
            End Get
        End Property

        Public ReadOnly Property t14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt14
            End Get
        End Property

        Public ReadOnly Property t15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt15
            End Get
        End Property

        Public ReadOnly Property t16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt16
            End Get
        End Property

        Public ReadOnly Property t17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt17
            End Get
        End Property

        Public ReadOnly Property t18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt18
            End Get
        End Property

        Public ReadOnly Property t19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt19
            End Get
        End Property

        ''' <summary>
        ''' t20 is at index 232 (212 + 20).
        ''' </summary>
        Public ReadOnly Property t20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt20
            End Get
        End Property

        Public ReadOnly Property t21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt21
            End Get
        End Property

        Public ReadOnly Property t22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt22
            End Get
        End Property

        Public ReadOnly Property t23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt23
            End Get
        End Property

        Public ReadOnly Property t24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt24
            End Get
        End Property

        Public ReadOnly Property t25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt25
            End Get
        End Property

        Public ReadOnly Property t26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt26
            End Get
        End Property

        ''' <summary>
        ''' t27 is at index 239. W_TmpStampaRow reads and writes it through the typed Boolean
        ''' property t27.
        ''' </summary>
        Public ReadOnly Property t27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt27
            End Get
        End Property

        Public ReadOnly Property t28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt28
            End Get
        End Property

        Public ReadOnly Property t29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt29
            End Get
        End Property

        ''' <summary>
        ''' t30 is at index 242 and is the last Boolean before the Decimal block.
        ''' </summary>
        Public ReadOnly Property t30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt30
            End Get
        End Property

        ''' <summary>
        ''' n01 is at index 243 and is passed as a Decimal. nk sits at 242 + k, so n15 is at 257.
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

        ''' <summary>
        ''' n10 is at index 252 (242 + 10).
        ''' </summary>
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

        ''' <summary>
        ''' n15 is at index 257 and is the last Decimal.
        ''' </summary>
        Public ReadOnly Property n15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn15
            End Get
        End Property

        ''' <summary>
        ''' Logo is at index 258, the 259th and last value of the ItemArray, passed as a Byte array.
        ''' </summary>
        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
            End Get
        End Property

        ''' <summary>
        ''' Counts every row in Rows, including rows in Deleted state that have not yet been
        ''' accepted.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Lets callers write table(i) for the i-th row as a W_TmpStampaRow. An index outside 0 to
        ''' Count - 1 throws IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As W_TmpStampaRow
            Get
                Return CType(Me.Rows(index), W_TmpStampaRow)
            End Get
        End Property

        ''' <summary>
        ''' The four events share W_TmpStampaRowChangeEventHandler, so handlers get the typed row
        ''' and its DataRowAction.
        ''' </summary>
        Public Event W_TmpStampaRowChanging As W_TmpStampaRowChangeEventHandler

        Public Event W_TmpStampaRowChanged As W_TmpStampaRowChangeEventHandler

        Public Event W_TmpStampaRowDeleting As W_TmpStampaRowChangeEventHandler

        Public Event W_TmpStampaRowDeleted As W_TmpStampaRowChangeEventHandler

        ''' <summary>
        ''' Appends a row the caller built, normally with NewRow, and filled in first. Rows.Add
        ''' throws ArgumentNullException for Nothing and ArgumentException when the row belongs to
        ''' another table or is already in this one.
        ''' </summary>
        Public Overloads Sub AddW_TmpStampaRow(ByVal row As W_TmpStampaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds a row from 259 values given in column order and appends it. Every parameter is a
        ''' plain typed value, so no cell can be set to DBNull here; call the matching SetXNull
        ''' method on the returned row for that.
        ''' </summary>
        Public Overloads Function AddW_TmpStampaRow(ByVal IDUtente As Integer, ByVal IDRiga As Long, ByVal CodErogante As Integer, ByVal CodDipendente As Integer, ByVal Pagina As Integer, ByVal Modello As Integer, ByVal Quadro As Integer, ByVal Livello1 As String, ByVal Livello2 As String, ByVal Livello3 As String, ByVal TipoOrdinamento As String, ByVal Ordinamento As String, ByVal TMP001 As String, ByVal TMP002 As String, ByVal TMP003 As String, ByVal TMP004 As String, ByVal TMP005 As String, ByVal TMP006 As String, ByVal TMP007 As String, ByVal TMP008 As String, ByVal TMP009 As String, ByVal TMP010 As String, ByVal TMP011 As String, ByVal TMP012 As String, ByVal TMP013 As String, ByVal TMP014 As String, ByVal TMP015 As String, ByVal TMP016 As String, ByVal TMP017 As String, ByVal TMP018 As String, ByVal TMP019 As String, ByVal TMP020 As String, ByVal TMP021 As String, ByVal TMP022 As String, ByVal TMP023 As String, ByVal TMP024 As String, ByVal TMP025 As String, ByVal TMP026 As String, ByVal TMP027 As String, ByVal TMP028 As String, ByVal TMP029 As String, ByVal TMP030 As String, ByVal TMP031 As String, ByVal TMP032 As String, ByVal TMP033 As String, ByVal TMP034 As String, ByVal TMP035 As String, ByVal TMP036 As String, ByVal TMP037 As String, ByVal TMP038 As String, ByVal TMP039 As String, ByVal TMP040 As String, ByVal TMP041 As String, ByVal TMP042 As String, ByVal TMP043 As String, ByVal TMP044 As String, ByVal TMP045 As String, ByVal TMP046 As String, ByVal TMP047 As String, ByVal TMP048 As String, ByVal TMP049 As String, ByVal TMP050 As String, ByVal TMP051 As String, ByVal TMP052 As String, ByVal TMP053 As String, ByVal TMP054 As String, ByVal TMP055 As String, ByVal TMP056 As String, ByVal TMP057 As String, ByVal TMP058 As String, ByVal TMP059 As String, ByVal TMP060 As String, ByVal TMP061 As String, ByVal TMP062 As String, ByVal TMP063 As String, ByVal TMP064 As String, ByVal TMP065 As String, ByVal TMP066 As String, ByVal TMP067 As String, ByVal TMP068 As String, ByVal TMP069 As String, ByVal TMP070 As String, ByVal TMP071 As String, ByVal TMP072 As String, ByVal TMP073 As String, ByVal TMP074 As String, ByVal TMP075 As String, ByVal TMP076 As String, ByVal TMP077 As String, ByVal TMP078 As String, ByVal TMP079 As String, ByVal TMP080 As String, ByVal TMP081 As String, ByVal TMP082 As String, ByVal TMP083 As String, ByVal TMP084 As String, ByVal TMP085 As String, ByVal TMP086 As String, ByVal TMP087 As String, ByVal TMP088 As String, ByVal TMP089 As String, ByVal TMP090 As String, ByVal TMP091 As String, ByVal TMP092 As String, ByVal TMP093 As String, ByVal TMP094 As String, ByVal TMP095 As String, ByVal TMP096 As String, ByVal TMP097 As String, ByVal TMP098 As String, ByVal TMP099 As String, ByVal TMP100 As String, ByVal TMP101 As String, ByVal TMP102 As String, ByVal TMP103 As String, ByVal TMP104 As String, ByVal TMP105 As String, ByVal TMP106 As String, ByVal TMP107 As String, ByVal TMP108 As String, ByVal TMP109 As String, ByVal TMP110 As String, ByVal TMP111 As String, ByVal TMP112 As String, ByVal TMP113 As String, ByVal TMP114 As String, ByVal TMP115 As String, ByVal TMP116 As String, ByVal TMP117 As String, ByVal TMP118 As String, ByVal TMP119 As String, ByVal TMP120 As String, ByVal TMP121 As String, ByVal TMP122 As String, ByVal TMP123 As String, ByVal TMP124 As String, ByVal TMP125 As String, ByVal TMP126 As String, ByVal TMP127 As String, ByVal TMP128 As String, ByVal TMP129 As String, ByVal TMP130 As String, ByVal TMP131 As String, ByVal TMP132 As String, ByVal TMP133 As String, ByVal TMP134 As String, ByVal TMP135 As String, ByVal TMP136 As String, ByVal TMP137 As String, ByVal TMP138 As String, ByVal TMP139 As String, ByVal TMP140 As String, ByVal TMP141 As String, ByVal TMP142 As String, ByVal TMP143 As String, ByVal TMP144 As String, ByVal TMP145 As String, ByVal TMP146 As String, ByVal TMP147 As String, ByVal TMP148 As String, ByVal TMP149 As String, ByVal TMP150 As String, ByVal TMP151 As String, ByVal TMP152 As String, ByVal TMP153 As String, ByVal TMP154 As String, ByVal TMP155 As String, ByVal TMP156 As String, ByVal TMP157 As String, ByVal TMP158 As String, ByVal TMP159 As String, ByVal TMP160 As String, ByVal TMP161 As String, ByVal TMP162 As String, ByVal TMP163 As String, ByVal TMP164 As String, ByVal TMP165 As String, ByVal TMP166 As String, ByVal TMP167 As String, ByVal TMP168 As String, ByVal TMP169 As String, ByVal TMP170 As String, ByVal TMP171 As String, ByVal TMP172 As String, ByVal TMP173 As String, ByVal TMP174 As String, ByVal TMP175 As String, ByVal TMP176 As String, ByVal TMP177 As String, ByVal TMP178 As String, ByVal TMP179 As String, ByVal TMP180 As String, ByVal TMP181 As String, ByVal TMP182 As String, ByVal TMP183 As String, ByVal TMP184 As String, ByVal TMP185 As String, ByVal TMP186 As String, ByVal TMP187 As String, ByVal TMP188 As String, ByVal TMP189 As String, ByVal TMP190 As String, ByVal TMP191 As String, ByVal TMP192 As String, ByVal TMP193 As String, ByVal TMP194 As String, ByVal TMP195 As String, ByVal TMP196 As String, ByVal TMP197 As String, ByVal TMP198 As String, ByVal TMP199 As String, ByVal TMP200 As String, ByVal Note As String, ByVal t01 As Boolean, ByVal t02 As Boolean, ByVal t03 As Boolean, ByVal t04 As Boolean, ByVal t05 As Boolean, ByVal t06 As Boolean, ByVal t07 As Boolean, ByVal t08 As Boolean, ByVal t09 As Boolean, ByVal t10 As Boolean, ByVal t11 As Boolean, ByVal t12 As Boolean, ByVal t13 As Boolean, ByVal t14 As Boolean, ByVal t15 As Boolean, ByVal t16 As Boolean, ByVal t17 As Boolean, ByVal t18 As Boolean, ByVal t19 As Boolean, ByVal t20 As Boolean, ByVal t21 As Boolean, ByVal t22 As Boolean, ByVal t23 As Boolean, ByVal t24 As Boolean, ByVal t25 As Boolean, ByVal t26 As Boolean, ByVal t27 As Boolean, ByVal t28 As Boolean, ByVal t29 As Boolean, ByVal t30 As Boolean, ByVal n01 As Decimal, ByVal n02 As Decimal, ByVal n03 As Decimal, ByVal n04 As Decimal, ByVal n05 As Decimal, ByVal n06 As Decimal, ByVal n07 As Decimal, ByVal n08 As Decimal, ByVal n09 As Decimal, ByVal n10 As Decimal, ByVal n11 As Decimal, ByVal n12 As Decimal, ByVal n13 As Decimal, ByVal n14 As Decimal, ByVal n15 As Decimal, ByVal Logo As Byte()) As W_TmpStampaRow
            ' NewRow creates a detached row that holds the column defaults. The CType needs the
            ' table to produce W_TmpStampaRow objects and otherwise throws InvalidCastException.
            Dim row As W_TmpStampaRow = CType(Me.NewRow(), W_TmpStampaRow)
            ' ItemArray assigns by position, so the array order must match the table's column
            ' order. The 259 values fill indexes 0 to 258; for example, Note lands in column 212
            ' and Logo in 258. An array longer than the column count throws ArgumentException, and
            ' a value a column cannot hold throws.
            row.ItemArray = New Object() {IDUtente, IDRiga, CodErogante, CodDipendente, Pagina, Modello, Quadro, Livello1, Livello2, Livello3, TipoOrdinamento, Ordinamento, TMP001, TMP002, TMP003, TMP004, TMP005, TMP006, TMP007, TMP008, TMP009, TMP010, TMP011, TMP012, TMP013, TMP014, TMP015, TMP016, TMP017, TMP018, TMP019, TMP020, TMP021, TMP022, TMP023, TMP024, TMP025, TMP026, TMP027, TMP028, TMP029, TMP030, TMP031, TMP032, TMP033, TMP034, TMP035, TMP036, TMP037, TMP038, TMP039, TMP040, TMP041, TMP042, TMP043, TMP044, TMP045, TMP046, TMP047, TMP048, TMP049, TMP050, TMP051, TMP052, TMP053, TMP054, TMP055, TMP056, TMP057, TMP058, TMP059, TMP060, TMP061, TMP062, TMP063, TMP064, TMP065, TMP066, TMP067, TMP068, TMP069, TMP070, TMP071, TMP072, TMP073, TMP074, TMP075, TMP076, TMP077, TMP078, TMP079, TMP080, TMP081, TMP082, TMP083, TMP084, TMP085, TMP086, TMP087, TMP088, TMP089, TMP090, TMP091, TMP092, TMP093, TMP094, TMP095, TMP096, TMP097, TMP098, TMP099, TMP100, TMP101, TMP102, TMP103, TMP104, TMP105, TMP106, TMP107, TMP108, TMP109, TMP110, TMP111, TMP112, TMP113, TMP114, TMP115, TMP116, TMP117, TMP118, TMP119, TMP120, TMP121, TMP122, TMP123, TMP124, TMP125, TMP126, TMP127, TMP128, TMP129, TMP130, TMP131, TMP132, TMP133, TMP134, TMP135, TMP136, TMP137, TMP138, TMP139, TMP140, TMP141, TMP142, TMP143, TMP144, TMP145, TMP146, TMP147, TMP148, TMP149, TMP150, TMP151, TMP152, TMP153, TMP154, TMP155, TMP156, TMP157, TMP158, TMP159, TMP160, TMP161, TMP162, TMP163, TMP164, TMP165, TMP166, TMP167, TMP168, TMP169, TMP170, TMP171, TMP172, TMP173, TMP174, TMP175, TMP176, TMP177, TMP178, TMP179, TMP180, TMP181, TMP182, TMP183, TMP184, TMP185, TMP186, TMP187, TMP188, TMP189, TMP190, TMP191, TMP192, TMP193, TMP194, TMP195, TMP196, TMP197, TMP198, TMP199, TMP200, Note, t01, t02, t03, t04, t05, t06, t07, t08, t09, t10, t11, t12, t13, t14, t15, t16, t17, t18, t19, t20, t21, t22, t23, t24, t25, t26, t27, t28, t29, t30, n01, n02, n03, n04, n05, n06, n07, n08, n09, n10, n11, n12, n13, n14, n15, Logo}
            ' Only at this point does the row join the table. Constraint checks run now, so a
            ' duplicate key value throws ConstraintException.
            Me.Rows.Add(row)
            ' Returns the row just added, now in Added state, so the caller can set further values
            ' or null markers on it.
            Return row
        End Function
    End Class

    Partial Public Class W_TmpStampaRow

        ''' <summary>
        ''' Friend keeps other assemblies from creating rows directly. The DataRowBuilder is
        ''' supplied by the DataTable when it makes a row.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the typed table once. The CType throws InvalidCastException if the row's
            ' table is not a W_TmpStampaDataTable.
            Me.tableW_TmpStampa = CType(Me.Table, W_TmpStampaDataTable)
        End Sub

        ''' <summary>
        ''' Reads IDUtente as an Integer. DBNull makes the CType throw InvalidCastException, so test
        ''' IsIDUtenteNull first.
        ''' </summary>
        Public Property IDUtente() As Integer
            Get
                Return CType(Me(Me.tableW_TmpStampa.IDUtenteColumn), Integer)
            End Get
            Set
                ' Writes IDUtente through the row indexer, which checks the value against the
                ' column type and raises change events.
                Me(Me.tableW_TmpStampa.IDUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True only when IDUtente holds DBNull.Value.
        ''' </summary>
        Public Function IsIDUtenteNull() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.IDUtenteColumn)
        End Function

        ''' <summary>
        ''' Clears IDUtente. After this the IDUtente getter throws until a new Integer is stored.
        ''' </summary>
        Public Sub SetIDUtenteNull()
            Me(Me.tableW_TmpStampa.IDUtenteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads IDRiga as a Long. A DBNull cell throws InvalidCastException, and
        ''' IsNull(IDRigaColumn) tests for that case.
        ''' </summary>
        Public Property IDRiga() As Long
            Get
                Return CType(Me(Me.tableW_TmpStampa.IDRigaColumn), Long)
            End Get
            Set
                ' Stores the Long through the indexer, so the IDRiga column receives it with the
                ' same validation as any other cell write.
                Me(Me.tableW_TmpStampa.IDRigaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads CodErogante as an Integer. A DBNull cell throws InvalidCastException.
        ''' </summary>
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableW_TmpStampa.CodEroganteColumn), Integer)
            End Get
            Set
                Me(Me.tableW_TmpStampa.CodEroganteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guard for the CodErogante getter: True means that reading the property would throw.
        ''' </summary>
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.CodEroganteColumn)
        End Function

        ''' <summary>
        ''' Clears CodErogante. A column with AllowDBNull set to False rejects this with
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetCodEroganteNull()
            Me(Me.tableW_TmpStampa.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads CodDipendente as an Integer. It throws on DBNull, so test IsCodDipendenteNull
        ''' first.
        ''' </summary>
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableW_TmpStampa.CodDipendenteColumn), Integer)
            End Get
            Set
                Me(Me.tableW_TmpStampa.CodDipendenteColumn) = value
            End Set
        End Property

        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.CodDipendenteColumn)
        End Function

        Public Sub SetCodDipendenteNull()
            Me(Me.tableW_TmpStampa.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads Pagina as an Integer. It throws InvalidCastException on DBNull.
        ''' </summary>
        Public Property Pagina() As Integer
            Get
                Return CType(Me(Me.tableW_TmpStampa.PaginaColumn), Integer)
            End Get
            Set
                Me(Me.tableW_TmpStampa.PaginaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guard for the Pagina getter: True means the cell holds DBNull.Value.
        ''' </summary>
        Public Function IsPaginaNull() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.PaginaColumn)
        End Function

        Public Sub SetPaginaNull()
            Me(Me.tableW_TmpStampa.PaginaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads Modello as an Integer. It throws on DBNull, so test IsModelloNull first.
        ''' </summary>
        Public Property Modello() As Integer
            Get
                Return CType(Me(Me.tableW_TmpStampa.ModelloColumn), Integer)
            End Get
            Set
                Me(Me.tableW_TmpStampa.ModelloColumn) = value
            End Set
        End Property

        Public Function IsModelloNull() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.ModelloColumn)
        End Function

        Public Sub SetModelloNull()
            Me(Me.tableW_TmpStampa.ModelloColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads Quadro as an Integer. It throws on DBNull, so test IsQuadroNull first.
        ''' </summary>
        Public Property Quadro() As Integer
            Get
                Return CType(Me(Me.tableW_TmpStampa.QuadroColumn), Integer)
            End Get
            Set
                Me(Me.tableW_TmpStampa.QuadroColumn) = value
            End Set
        End Property

        Public Function IsQuadroNull() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.QuadroColumn)
        End Function

        ''' <summary>
        ''' Clears Quadro by storing DBNull.Value through the indexer.
        ''' </summary>
        Public Sub SetQuadroNull()
            Me(Me.tableW_TmpStampa.QuadroColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads Livello1 as a String. CType cannot turn DBNull into a String, so a null cell
        ''' throws InvalidCastException; test IsLivello1Null first.
        ''' </summary>
        Public Property Livello1() As String
            Get
                Return CType(Me(Me.tableW_TmpStampa.Livello1Column), String)
            End Get
            Set
                ' Writes Livello1 through the indexer, which raises the column and row change
                ' events.
                Me(Me.tableW_TmpStampa.Livello1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True only for DBNull.Value, so an empty string stored in Livello1 counts as a
        ''' value.
        ''' </summary>
        Public Function IsLivello1Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.Livello1Column)
        End Function

        Public Sub SetLivello1Null()
            Me(Me.tableW_TmpStampa.Livello1Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads Livello2 as a String. It throws InvalidCastException when the cell is DBNull.
        ''' </summary>
        Public Property Livello2() As String
            Get
                Return CType(Me(Me.tableW_TmpStampa.Livello2Column), String)
            End Get
            Set
                Me(Me.tableW_TmpStampa.Livello2Column) = value
            End Set
        End Property

        Public Function IsLivello2Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.Livello2Column)
        End Function

        Public Sub SetLivello2Null()
            Me(Me.tableW_TmpStampa.Livello2Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads Livello3 as a String. It throws InvalidCastException when the cell is DBNull.
        ''' </summary>
        Public Property Livello3() As String
            Get
                Return CType(Me(Me.tableW_TmpStampa.Livello3Column), String)
            End Get
            Set
                Me(Me.tableW_TmpStampa.Livello3Column) = value
            End Set
        End Property

        Public Function IsLivello3Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.Livello3Column)
        End Function

        Public Sub SetLivello3Null()
            Me(Me.tableW_TmpStampa.Livello3Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads TipoOrdinamento as a String. It throws on DBNull, so test IsTipoOrdinamentoNull
        ''' first.
        ''' </summary>
        Public Property TipoOrdinamento() As String
            Get
                Return CType(Me(Me.tableW_TmpStampa.TipoOrdinamentoColumn), String)
            End Get
            Set
                Me(Me.tableW_TmpStampa.TipoOrdinamentoColumn) = value
            End Set
        End Property

        Public Function IsTipoOrdinamentoNull() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TipoOrdinamentoColumn)
        End Function

        Public Sub SetTipoOrdinamentoNull()
            Me(Me.tableW_TmpStampa.TipoOrdinamentoColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Ordinamento for DBNull.Value. The value itself can be read through
        ''' OrdinamentoColumn and the row indexer.
        ''' </summary>
        Public Function IsOrdinamentoNull() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.OrdinamentoColumn)
        End Function

        ''' <summary>
        ''' Clears Ordinamento by storing DBNull.Value.
        ''' </summary>
        Public Sub SetOrdinamentoNull()
            Me(Me.tableW_TmpStampa.OrdinamentoColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests TMP001 for DBNull.Value. TMP001 to TMP200 each have a test and clear pair built
        ''' the same way.
        ''' </summary>
        Public Function IsTMP001Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP001Column)
        End Function

        ''' <summary>
        ''' Clears TMP001. AddW_TmpStampaRow takes a String for this column, so this setter is how a
        ''' caller gets DBNull into it.
        ''' </summary>
        Public Sub SetTMP001Null()
            Me(Me.tableW_TmpStampa.TMP001Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP002Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP002Column)
        End Function

        Public Sub SetTMP002Null()
            Me(Me.tableW_TmpStampa.TMP002Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP003Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP003Column)
        End Function

        Public Sub SetTMP003Null()
            Me(Me.tableW_TmpStampa.TMP003Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP004Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP004Column)
        End Function

        Public Sub SetTMP004Null()
            Me(Me.tableW_TmpStampa.TMP004Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP005Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP005Column)
        End Function

        Public Sub SetTMP005Null()
            Me(Me.tableW_TmpStampa.TMP005Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP006Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP006Column)
        End Function

        Public Sub SetTMP006Null()
            Me(Me.tableW_TmpStampa.TMP006Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP007Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP007Column)
        End Function

        Public Sub SetTMP007Null()
            Me(Me.tableW_TmpStampa.TMP007Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP008Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP008Column)
        End Function

        Public Sub SetTMP008Null()
            Me(Me.tableW_TmpStampa.TMP008Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP009Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP009Column)
        End Function

        Public Sub SetTMP009Null()
            Me(Me.tableW_TmpStampa.TMP009Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP010Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP010Column)
        End Function

        Public Sub SetTMP010Null()
            Me(Me.tableW_TmpStampa.TMP010Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP011Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP011Column)
        End Function

        Public Sub SetTMP011Null()
            Me(Me.tableW_TmpStampa.TMP011Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP012Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP012Column)
        End Function

        Public Sub SetTMP012Null()
            Me(Me.tableW_TmpStampa.TMP012Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP013Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP013Column)
        End Function

        Public Sub SetTMP013Null()
            Me(Me.tableW_TmpStampa.TMP013Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP014Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP014Column)
        End Function

        Public Sub SetTMP014Null()
            Me(Me.tableW_TmpStampa.TMP014Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP015Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP015Column)
        End Function

        Public Sub SetTMP015Null()
            Me(Me.tableW_TmpStampa.TMP015Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP016Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP016Column)
        End Function

        Public Sub SetTMP016Null()
            Me(Me.tableW_TmpStampa.TMP016Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP017Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP017Column)
        End Function

        Public Sub SetTMP017Null()
            Me(Me.tableW_TmpStampa.TMP017Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP018Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP018Column)
        End Function

        Public Sub SetTMP018Null()
            Me(Me.tableW_TmpStampa.TMP018Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP019Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP019Column)
        End Function

        Public Sub SetTMP019Null()
            Me(Me.tableW_TmpStampa.TMP019Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP020Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP020Column)
        End Function

        Public Sub SetTMP020Null()
            Me(Me.tableW_TmpStampa.TMP020Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP021Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP021Column)
        End Function

        Public Sub SetTMP021Null()
            Me(Me.tableW_TmpStampa.TMP021Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP022Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP022Column)
        End Function

        Public Sub SetTMP022Null()
            Me(Me.tableW_TmpStampa.TMP022Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP023Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP023Column)
        End Function

        Public Sub SetTMP023Null()
            Me(Me.tableW_TmpStampa.TMP023Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP024Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP024Column)
        End Function

        Public Sub SetTMP024Null()
            Me(Me.tableW_TmpStampa.TMP024Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP025Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP025Column)
        End Function

        Public Sub SetTMP025Null()
            Me(Me.tableW_TmpStampa.TMP025Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP026Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP026Column)
        End Function

        Public Sub SetTMP026Null()
            Me(Me.tableW_TmpStampa.TMP026Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP027Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP027Column)
        End Function

        Public Sub SetTMP027Null()
            Me(Me.tableW_TmpStampa.TMP027Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP028Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP028Column)
        End Function

        Public Sub SetTMP028Null()
            Me(Me.tableW_TmpStampa.TMP028Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP029Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP029Column)
        End Function

        Public Sub SetTMP029Null()
            Me(Me.tableW_TmpStampa.TMP029Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP030Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP030Column)
        End Function

        Public Sub SetTMP030Null()
            Me(Me.tableW_TmpStampa.TMP030Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP031Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP031Column)
        End Function

        Public Sub SetTMP031Null()
            Me(Me.tableW_TmpStampa.TMP031Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP032Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP032Column)
        End Function

        Public Sub SetTMP032Null()
            Me(Me.tableW_TmpStampa.TMP032Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP033Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP033Column)
        End Function

        Public Sub SetTMP033Null()
            Me(Me.tableW_TmpStampa.TMP033Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP034Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP034Column)
        End Function

        Public Sub SetTMP034Null()
            Me(Me.tableW_TmpStampa.TMP034Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP035Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP035Column)
        End Function

        Public Sub SetTMP035Null()
            Me(Me.tableW_TmpStampa.TMP035Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP036Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP036Column)
        End Function

        Public Sub SetTMP036Null()
            Me(Me.tableW_TmpStampa.TMP036Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP037Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP037Column)
        End Function

        Public Sub SetTMP037Null()
            Me(Me.tableW_TmpStampa.TMP037Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP038Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP038Column)
        End Function

        Public Sub SetTMP038Null()
            Me(Me.tableW_TmpStampa.TMP038Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP039Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP039Column)
        End Function

        Public Sub SetTMP039Null()
            Me(Me.tableW_TmpStampa.TMP039Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP040Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP040Column)
        End Function

        Public Sub SetTMP040Null()
            Me(Me.tableW_TmpStampa.TMP040Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP041Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP041Column)
        End Function

        Public Sub SetTMP041Null()
            Me(Me.tableW_TmpStampa.TMP041Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP042Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP042Column)
        End Function

        Public Sub SetTMP042Null()
            Me(Me.tableW_TmpStampa.TMP042Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP043Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP043Column)
        End Function

        Public Sub SetTMP043Null()
            Me(Me.tableW_TmpStampa.TMP043Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP044Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP044Column)
        End Function

        Public Sub SetTMP044Null()
            Me(Me.tableW_TmpStampa.TMP044Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP045Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP045Column)
        End Function

        Public Sub SetTMP045Null()
            Me(Me.tableW_TmpStampa.TMP045Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP046Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP046Column)
        End Function

        Public Sub SetTMP046Null()
            Me(Me.tableW_TmpStampa.TMP046Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP047Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP047Column)
        End Function

        Public Sub SetTMP047Null()
            Me(Me.tableW_TmpStampa.TMP047Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP048Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP048Column)
        End Function

        Public Sub SetTMP048Null()
            Me(Me.tableW_TmpStampa.TMP048Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP049Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP049Column)
        End Function

        Public Sub SetTMP049Null()
            Me(Me.tableW_TmpStampa.TMP049Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests TMP050, the cell at ItemArray index 61.
        ''' </summary>
        Public Function IsTMP050Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP050Column)
        End Function

        Public Sub SetTMP050Null()
            Me(Me.tableW_TmpStampa.TMP050Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP051Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP051Column)
        End Function

        Public Sub SetTMP051Null()
            Me(Me.tableW_TmpStampa.TMP051Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP052Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP052Column)
        End Function

        Public Sub SetTMP052Null()
            Me(Me.tableW_TmpStampa.TMP052Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP053Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP053Column)
        End Function

        Public Sub SetTMP053Null()
            Me(Me.tableW_TmpStampa.TMP053Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP054Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP054Column)
        End Function

        Public Sub SetTMP054Null()
            Me(Me.tableW_TmpStampa.TMP054Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP055Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP055Column)
        End Function

        Public Sub SetTMP055Null()
            Me(Me.tableW_TmpStampa.TMP055Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP056Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP056Column)
        End Function

        Public Sub SetTMP056Null()
            Me(Me.tableW_TmpStampa.TMP056Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP057Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP057Column)
        End Function

        Public Sub SetTMP057Null()
            Me(Me.tableW_TmpStampa.TMP057Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP058Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP058Column)
        End Function

        Public Sub SetTMP058Null()
            Me(Me.tableW_TmpStampa.TMP058Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP059Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP059Column)
        End Function

        Public Sub SetTMP059Null()
            Me(Me.tableW_TmpStampa.TMP059Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP060Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP060Column)
        End Function

        Public Sub SetTMP060Null()
            Me(Me.tableW_TmpStampa.TMP060Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP061Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP061Column)
        End Function

        Public Sub SetTMP061Null()
            Me(Me.tableW_TmpStampa.TMP061Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP062Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP062Column)
        End Function

        Public Sub SetTMP062Null()
            Me(Me.tableW_TmpStampa.TMP062Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP063Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP063Column)
        End Function

        Public Sub SetTMP063Null()
            Me(Me.tableW_TmpStampa.TMP063Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP064Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP064Column)
        End Function

        Public Sub SetTMP064Null()
            Me(Me.tableW_TmpStampa.TMP064Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP065Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP065Column)
        End Function

        Public Sub SetTMP065Null()
            Me(Me.tableW_TmpStampa.TMP065Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP066Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP066Column)
        End Function

        Public Sub SetTMP066Null()
            Me(Me.tableW_TmpStampa.TMP066Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP067Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP067Column)
        End Function

        Public Sub SetTMP067Null()
            Me(Me.tableW_TmpStampa.TMP067Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP068Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP068Column)
        End Function

        Public Sub SetTMP068Null()
            Me(Me.tableW_TmpStampa.TMP068Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP069Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP069Column)
        End Function

        Public Sub SetTMP069Null()
            Me(Me.tableW_TmpStampa.TMP069Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP070Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP070Column)
        End Function

        Public Sub SetTMP070Null()
            Me(Me.tableW_TmpStampa.TMP070Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP071Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP071Column)
        End Function

        Public Sub SetTMP071Null()
            Me(Me.tableW_TmpStampa.TMP071Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP072Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP072Column)
        End Function

        Public Sub SetTMP072Null()
            Me(Me.tableW_TmpStampa.TMP072Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP073Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP073Column)
        End Function

        Public Sub SetTMP073Null()
            Me(Me.tableW_TmpStampa.TMP073Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP074Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP074Column)
        End Function

        Public Sub SetTMP074Null()
            Me(Me.tableW_TmpStampa.TMP074Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP075Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP075Column)
        End Function

        Public Sub SetTMP075Null()
            Me(Me.tableW_TmpStampa.TMP075Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP076Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP076Column)
        End Function

        Public Sub SetTMP076Null()
            Me(Me.tableW_TmpStampa.TMP076Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP077Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP077Column)
        End Function

        Public Sub SetTMP077Null()
            Me(Me.tableW_TmpStampa.TMP077Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP078Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP078Column)
        End Function

        Public Sub SetTMP078Null()
            Me(Me.tableW_TmpStampa.TMP078Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP079Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP079Column)
        End Function

        Public Sub SetTMP079Null()
            Me(Me.tableW_TmpStampa.TMP079Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP080Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP080Column)
        End Function

        Public Sub SetTMP080Null()
            Me(Me.tableW_TmpStampa.TMP080Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP081Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP081Column)
        End Function

        Public Sub SetTMP081Null()
            Me(Me.tableW_TmpStampa.TMP081Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP082Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP082Column)
        End Function

        Public Sub SetTMP082Null()
            Me(Me.tableW_TmpStampa.TMP082Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP083Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP083Column)
        End Function

        Public Sub SetTMP083Null()
            Me(Me.tableW_TmpStampa.TMP083Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP084Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP084Column)
        End Function

        Public Sub SetTMP084Null()
            Me(Me.tableW_TmpStampa.TMP084Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP085Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP085Column)
        End Function

        Public Sub SetTMP085Null()
            Me(Me.tableW_TmpStampa.TMP085Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP086Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP086Column)
        End Function

        Public Sub SetTMP086Null()
            Me(Me.tableW_TmpStampa.TMP086Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP087Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP087Column)
        End Function

        Public Sub SetTMP087Null()
            Me(Me.tableW_TmpStampa.TMP087Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP088Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP088Column)
        End Function

        Public Sub SetTMP088Null()
            Me(Me.tableW_TmpStampa.TMP088Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP089Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP089Column)
        End Function

        Public Sub SetTMP089Null()
            Me(Me.tableW_TmpStampa.TMP089Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP090Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP090Column)
        End Function

        Public Sub SetTMP090Null()
            Me(Me.tableW_TmpStampa.TMP090Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP091Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP091Column)
        End Function

        Public Sub SetTMP091Null()
            Me(Me.tableW_TmpStampa.TMP091Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP092Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP092Column)
        End Function

        Public Sub SetTMP092Null()
            Me(Me.tableW_TmpStampa.TMP092Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP093Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP093Column)
        End Function

        Public Sub SetTMP093Null()
            Me(Me.tableW_TmpStampa.TMP093Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP094Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP094Column)
        End Function

        Public Sub SetTMP094Null()
            Me(Me.tableW_TmpStampa.TMP094Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP095Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP095Column)
        End Function

        Public Sub SetTMP095Null()
            Me(Me.tableW_TmpStampa.TMP095Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP096Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP096Column)
        End Function

        Public Sub SetTMP096Null()
            Me(Me.tableW_TmpStampa.TMP096Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP097Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP097Column)
        End Function

        Public Sub SetTMP097Null()
            Me(Me.tableW_TmpStampa.TMP097Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP098Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP098Column)
        End Function

        Public Sub SetTMP098Null()
            Me(Me.tableW_TmpStampa.TMP098Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP099Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP099Column)
        End Function

        Public Sub SetTMP099Null()
            Me(Me.tableW_TmpStampa.TMP099Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests TMP100, the cell at ItemArray index 111.
        ''' </summary>
        Public Function IsTMP100Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP100Column)
        End Function

        ''' <summary>
        ''' Clears TMP100 by storing DBNull.Value through the indexer.
        ''' </summary>
        Public Sub SetTMP100Null()
            Me(Me.tableW_TmpStampa.TMP100Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP101Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP101Column)
        End Function

        Public Sub SetTMP101Null()
            Me(Me.tableW_TmpStampa.TMP101Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP102Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP102Column)
        End Function

        Public Sub SetTMP102Null()
            Me(Me.tableW_TmpStampa.TMP102Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP103Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP103Column)
        End Function

        Public Sub SetTMP103Null()
            Me(Me.tableW_TmpStampa.TMP103Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP104Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP104Column)
        End Function

        Public Sub SetTMP104Null()
            Me(Me.tableW_TmpStampa.TMP104Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP105Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP105Column)
        End Function

        Public Sub SetTMP105Null()
            Me(Me.tableW_TmpStampa.TMP105Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP106Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP106Column)
        End Function

        Public Sub SetTMP106Null()
            Me(Me.tableW_TmpStampa.TMP106Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP107Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP107Column)
        End Function

        Public Sub SetTMP107Null()
            Me(Me.tableW_TmpStampa.TMP107Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP108Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP108Column)
        End Function

        Public Sub SetTMP108Null()
            Me(Me.tableW_TmpStampa.TMP108Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP109Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP109Column)
        End Function

        Public Sub SetTMP109Null()
            Me(Me.tableW_TmpStampa.TMP109Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP110Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP110Column)
        End Function

        Public Sub SetTMP110Null()
            Me(Me.tableW_TmpStampa.TMP110Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP111Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP111Column)
        End Function

        Public Sub SetTMP111Null()
            Me(Me.tableW_TmpStampa.TMP111Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP112Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP112Column)
        End Function

        Public Sub SetTMP112Null()
            Me(Me.tableW_TmpStampa.TMP112Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP113Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP113Column)
        End Function

        Public Sub SetTMP113Null()
            Me(Me.tableW_TmpStampa.TMP113Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP114Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP114Column)
        End Function

        Public Sub SetTMP114Null()
            Me(Me.tableW_TmpStampa.TMP114Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP115Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP115Column)
        End Function

        Public Sub SetTMP115Null()
            Me(Me.tableW_TmpStampa.TMP115Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP116Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP116Column)
        End Function

        Public Sub SetTMP116Null()
            Me(Me.tableW_TmpStampa.TMP116Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP117Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP117Column)
        End Function

        Public Sub SetTMP117Null()
            Me(Me.tableW_TmpStampa.TMP117Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP118Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP118Column)
        End Function

        Public Sub SetTMP118Null()
            Me(Me.tableW_TmpStampa.TMP118Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP119Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP119Column)
        End Function

        Public Sub SetTMP119Null()
            Me(Me.tableW_TmpStampa.TMP119Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP120Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP120Column)
        End Function

        Public Sub SetTMP120Null()
            Me(Me.tableW_TmpStampa.TMP120Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP121Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP121Column)
        End Function

        Public Sub SetTMP121Null()
            Me(Me.tableW_TmpStampa.TMP121Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP122Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP122Column)
        End Function

        Public Sub SetTMP122Null()
            Me(Me.tableW_TmpStampa.TMP122Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP123Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP123Column)
        End Function

        Public Sub SetTMP123Null()
            Me(Me.tableW_TmpStampa.TMP123Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP124Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP124Column)
        End Function

        Public Sub SetTMP124Null()
            Me(Me.tableW_TmpStampa.TMP124Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP125Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP125Column)
        End Function

        Public Sub SetTMP125Null()
            Me(Me.tableW_TmpStampa.TMP125Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP126Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP126Column)
        End Function

        Public Sub SetTMP126Null()
            Me(Me.tableW_TmpStampa.TMP126Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP127Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP127Column)
        End Function

        Public Sub SetTMP127Null()
            Me(Me.tableW_TmpStampa.TMP127Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP128Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP128Column)
        End Function

        Public Sub SetTMP128Null()
            Me(Me.tableW_TmpStampa.TMP128Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP129Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP129Column)
        End Function

        Public Sub SetTMP129Null()
            Me(Me.tableW_TmpStampa.TMP129Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP130Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP130Column)
        End Function

        Public Sub SetTMP130Null()
            Me(Me.tableW_TmpStampa.TMP130Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP131Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP131Column)
        End Function

        Public Sub SetTMP131Null()
            Me(Me.tableW_TmpStampa.TMP131Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP132Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP132Column)
        End Function

        Public Sub SetTMP132Null()
            Me(Me.tableW_TmpStampa.TMP132Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP133Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP133Column)
        End Function

        Public Sub SetTMP133Null()
            Me(Me.tableW_TmpStampa.TMP133Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP134Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP134Column)
        End Function

        Public Sub SetTMP134Null()
            Me(Me.tableW_TmpStampa.TMP134Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP135Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP135Column)
        End Function

        Public Sub SetTMP135Null()
            Me(Me.tableW_TmpStampa.TMP135Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP136Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP136Column)
        End Function

        Public Sub SetTMP136Null()
            Me(Me.tableW_TmpStampa.TMP136Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP137Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP137Column)
        End Function

        Public Sub SetTMP137Null()
            Me(Me.tableW_TmpStampa.TMP137Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP138Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP138Column)
        End Function

        Public Sub SetTMP138Null()
            Me(Me.tableW_TmpStampa.TMP138Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP139Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP139Column)
        End Function

        Public Sub SetTMP139Null()
            Me(Me.tableW_TmpStampa.TMP139Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP140Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP140Column)
        End Function

        Public Sub SetTMP140Null()
            Me(Me.tableW_TmpStampa.TMP140Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP141Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP141Column)
        End Function

        Public Sub SetTMP141Null()
            Me(Me.tableW_TmpStampa.TMP141Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP142Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP142Column)
        End Function

        Public Sub SetTMP142Null()
            Me(Me.tableW_TmpStampa.TMP142Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP143Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP143Column)
        End Function

        Public Sub SetTMP143Null()
            Me(Me.tableW_TmpStampa.TMP143Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP144Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP144Column)
        End Function

        Public Sub SetTMP144Null()
            Me(Me.tableW_TmpStampa.TMP144Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP145Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP145Column)
        End Function

        Public Sub SetTMP145Null()
            Me(Me.tableW_TmpStampa.TMP145Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP146Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP146Column)
        End Function

        Public Sub SetTMP146Null()
            Me(Me.tableW_TmpStampa.TMP146Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP147Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP147Column)
        End Function

        Public Sub SetTMP147Null()
            Me(Me.tableW_TmpStampa.TMP147Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP148Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP148Column)
        End Function

        Public Sub SetTMP148Null()
            Me(Me.tableW_TmpStampa.TMP148Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP149Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP149Column)
        End Function

        Public Sub SetTMP149Null()
            Me(Me.tableW_TmpStampa.TMP149Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests TMP150, the cell at ItemArray index 161.
        ''' </summary>
        Public Function IsTMP150Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP150Column)
        End Function

        Public Sub SetTMP150Null()
            Me(Me.tableW_TmpStampa.TMP150Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP151Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP151Column)
        End Function

        Public Sub SetTMP151Null()
            Me(Me.tableW_TmpStampa.TMP151Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP152Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP152Column)
        End Function

        Public Sub SetTMP152Null()
            Me(Me.tableW_TmpStampa.TMP152Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP153Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP153Column)
        End Function

        Public Sub SetTMP153Null()
            Me(Me.tableW_TmpStampa.TMP153Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP154Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP154Column)
        End Function

        Public Sub SetTMP154Null()
            Me(Me.tableW_TmpStampa.TMP154Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP155Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP155Column)
        End Function

        Public Sub SetTMP155Null()
            Me(Me.tableW_TmpStampa.TMP155Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP156Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP156Column)
        End Function

        Public Sub SetTMP156Null()
            Me(Me.tableW_TmpStampa.TMP156Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP157Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP157Column)
        End Function

        Public Sub SetTMP157Null()
            Me(Me.tableW_TmpStampa.TMP157Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP158Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP158Column)
        End Function

        Public Sub SetTMP158Null()
            Me(Me.tableW_TmpStampa.TMP158Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP159Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP159Column)
        End Function

        Public Sub SetTMP159Null()
            Me(Me.tableW_TmpStampa.TMP159Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP160Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP160Column)
        End Function

        Public Sub SetTMP160Null()
            Me(Me.tableW_TmpStampa.TMP160Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP161Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP161Column)
        End Function

        Public Sub SetTMP161Null()
            Me(Me.tableW_TmpStampa.TMP161Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP162Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP162Column)
        End Function

        Public Sub SetTMP162Null()
            Me(Me.tableW_TmpStampa.TMP162Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP163Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP163Column)
        End Function

        Public Sub SetTMP163Null()
            Me(Me.tableW_TmpStampa.TMP163Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP164Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP164Column)
        End Function

        Public Sub SetTMP164Null()
            Me(Me.tableW_TmpStampa.TMP164Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP165Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP165Column)
        End Function

        Public Sub SetTMP165Null()
            Me(Me.tableW_TmpStampa.TMP165Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP166Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP166Column)
        End Function

        Public Sub SetTMP166Null()
            Me(Me.tableW_TmpStampa.TMP166Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP167Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP167Column)
        End Function

        Public Sub SetTMP167Null()
            Me(Me.tableW_TmpStampa.TMP167Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP168Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP168Column)
        End Function

        Public Sub SetTMP168Null()
            Me(Me.tableW_TmpStampa.TMP168Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP169Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP169Column)
        End Function

        Public Sub SetTMP169Null()
            Me(Me.tableW_TmpStampa.TMP169Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP170Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP170Column)
        End Function

        Public Sub SetTMP170Null()
            Me(Me.tableW_TmpStampa.TMP170Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP171Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP171Column)
        End Function

        Public Sub SetTMP171Null()
            Me(Me.tableW_TmpStampa.TMP171Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP172Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP172Column)
        End Function

        Public Sub SetTMP172Null()
            Me(Me.tableW_TmpStampa.TMP172Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP173Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP173Column)
        End Function

        Public Sub SetTMP173Null()
            Me(Me.tableW_TmpStampa.TMP173Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP174Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP174Column)
        End Function

        Public Sub SetTMP174Null()
            Me(Me.tableW_TmpStampa.TMP174Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP175Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP175Column)
        End Function

        Public Sub SetTMP175Null()
            Me(Me.tableW_TmpStampa.TMP175Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP176Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP176Column)
        End Function

        Public Sub SetTMP176Null()
            Me(Me.tableW_TmpStampa.TMP176Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP177Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP177Column)
        End Function

        Public Sub SetTMP177Null()
            Me(Me.tableW_TmpStampa.TMP177Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP178Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP178Column)
        End Function

        Public Sub SetTMP178Null()
            Me(Me.tableW_TmpStampa.TMP178Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP179Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP179Column)
        End Function

        Public Sub SetTMP179Null()
            Me(Me.tableW_TmpStampa.TMP179Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP180Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP180Column)
        End Function

        Public Sub SetTMP180Null()
            Me(Me.tableW_TmpStampa.TMP180Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP181Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP181Column)
        End Function

        Public Sub SetTMP181Null()
            Me(Me.tableW_TmpStampa.TMP181Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP182Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP182Column)
        End Function

        Public Sub SetTMP182Null()
            Me(Me.tableW_TmpStampa.TMP182Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP183Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP183Column)
        End Function

        Public Sub SetTMP183Null()
            Me(Me.tableW_TmpStampa.TMP183Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP184Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP184Column)
        End Function

        Public Sub SetTMP184Null()
            Me(Me.tableW_TmpStampa.TMP184Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP185Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP185Column)
        End Function

        Public Sub SetTMP185Null()
            Me(Me.tableW_TmpStampa.TMP185Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP186Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP186Column)
        End Function

        Public Sub SetTMP186Null()
            Me(Me.tableW_TmpStampa.TMP186Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP187Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP187Column)
        End Function

        Public Sub SetTMP187Null()
            Me(Me.tableW_TmpStampa.TMP187Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP188Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP188Column)
        End Function

        Public Sub SetTMP188Null()
            Me(Me.tableW_TmpStampa.TMP188Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP189Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP189Column)
        End Function

        Public Sub SetTMP189Null()
            Me(Me.tableW_TmpStampa.TMP189Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP190Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP190Column)
        End Function

        Public Sub SetTMP190Null()
            Me(Me.tableW_TmpStampa.TMP190Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP191Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP191Column)
        End Function

        Public Sub SetTMP191Null()
            Me(Me.tableW_TmpStampa.TMP191Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP192Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP192Column)
        End Function

        Public Sub SetTMP192Null()
            Me(Me.tableW_TmpStampa.TMP192Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP193Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP193Column)
        End Function

        Public Sub SetTMP193Null()
            Me(Me.tableW_TmpStampa.TMP193Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP194Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP194Column)
        End Function

        Public Sub SetTMP194Null()
            Me(Me.tableW_TmpStampa.TMP194Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP195Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP195Column)
        End Function

        Public Sub SetTMP195Null()
            Me(Me.tableW_TmpStampa.TMP195Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP196Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP196Column)
        End Function

        Public Sub SetTMP196Null()
            Me(Me.tableW_TmpStampa.TMP196Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP197Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP197Column)
        End Function

        Public Sub SetTMP197Null()
            Me(Me.tableW_TmpStampa.TMP197Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP198Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP198Column)
        End Function

        Public Sub SetTMP198Null()
            Me(Me.tableW_TmpStampa.TMP198Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTMP199Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP199Column)
        End Function

        Public Sub SetTMP199Null()
            Me(Me.tableW_TmpStampa.TMP199Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests TMP200, the last of the TMP checks, at ItemArray index 211.
        ''' </summary>
        Public Function IsTMP200Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.TMP200Column)
        End Function

        ''' <summary>
        ''' Clears TMP200. A column with AllowDBNull set to False rejects this with
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetTMP200Null()
            Me(Me.tableW_TmpStampa.TMP200Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests Note for DBNull.Value. An empty string stored in Note is a value, not null.
        ''' </summary>
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.NoteColumn)
        End Function

        ''' <summary>
        ''' Clears Note, at ItemArray index 212.
        ''' </summary>
        Public Sub SetNoteNull()
            Me(Me.tableW_TmpStampa.NoteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests t01 for DBNull.Value. A stored False is a value, so this returns False for it.
        ''' </summary>
        Public Function Ist01Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t01Column)
        End Function

        ''' <summary>
        ''' Clears t01, leaving it neither True nor False.
        ''' </summary>
        Public Sub Sett01Null()
            Me(Me.tableW_TmpStampa.t01Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist02Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t02Column)
        End Function

        Public Sub Sett02Null()
            Me(Me.tableW_TmpStampa.t02Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist03Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t03Column)
        End Function

        Public Sub Sett03Null()
            Me(Me.tableW_TmpStampa.t03Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist04Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t04Column)
        End Function

        Public Sub Sett04Null()
            Me(Me.tableW_TmpStampa.t04Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist05Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t05Column)
        End Function

        Public Sub Sett05Null()
            Me(Me.tableW_TmpStampa.t05Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist06Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t06Column)
        End Function

        Public Sub Sett06Null()
            Me(Me.tableW_TmpStampa.t06Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist07Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t07Column)
        End Function

        Public Sub Sett07Null()
            Me(Me.tableW_TmpStampa.t07Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist08Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t08Column)
        End Function

        Public Sub Sett08Null()
            Me(Me.tableW_TmpStampa.t08Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist09Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t09Column)
        End Function

        Public Sub Sett09Null()
            Me(Me.tableW_TmpStampa.t09Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests t10 through the W_TmpStampa table's t10Column, not the A_GlobSetup column of the
        ''' same name.
        ''' </summary>
        Public Function Ist10Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t10Column)
        End Function

        Public Sub Sett10Null()
            Me(Me.tableW_TmpStampa.t10Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist11Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t11Column)
        End Function

        Public Sub Sett11Null()
            Me(Me.tableW_TmpStampa.t11Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist12Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t12Column)
        End Function

        Public Sub Sett12Null()
            Me(Me.tableW_TmpStampa.t12Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist13Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t13Column)
        End Function

        Public Sub Sett13Null()
            Me(Me.tableW_TmpStampa.t13Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist14Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t14Column)
        End Function

        Public Sub Sett14Null()
            Me(Me.tableW_TmpStampa.t14Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist15Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t15Column)
        End Function

        Public Sub Sett15Null()
            Me(Me.tableW_TmpStampa.t15Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist16Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t16Column)
        End Function

        Public Sub Sett16Null()
            Me(Me.tableW_TmpStampa.t16Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist17Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t17Column)
        End Function

        Public Sub Sett17Null()
            Me(Me.tableW_TmpStampa.t17Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist18Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t18Column)
        End Function

        Public Sub Sett18Null()
            Me(Me.tableW_TmpStampa.t18Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist19Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t19Column)
        End Function

        Public Sub Sett19Null()
            Me(Me.tableW_TmpStampa.t19Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist20Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t20Column)
        End Function

        Public Sub Sett20Null()
            Me(Me.tableW_TmpStampa.t20Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist21Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t21Column)
        End Function

        Public Sub Sett21Null()
            Me(Me.tableW_TmpStampa.t21Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist22Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t22Column)
        End Function

        Public Sub Sett22Null()
            Me(Me.tableW_TmpStampa.t22Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist23Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t23Column)
        End Function

        Public Sub Sett23Null()
            Me(Me.tableW_TmpStampa.t23Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist24Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t24Column)
        End Function

        Public Sub Sett24Null()
            Me(Me.tableW_TmpStampa.t24Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist25Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t25Column)
        End Function

        Public Sub Sett25Null()
            Me(Me.tableW_TmpStampa.t25Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Ist26Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t26Column)
        End Function

        Public Sub Sett26Null()
            Me(Me.tableW_TmpStampa.t26Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads t27 as a Boolean. A DBNull cell throws InvalidCastException, so test Ist27Null
        ''' first.
        ''' </summary>
        Public Property t27() As Boolean
            Get
                Return CType(Me(Me.tableW_TmpStampa.t27Column), Boolean)
            End Get
            Set
                ' Writes t27 through the indexer, which raises change events and marks the row as
                ' changed.
                Me(Me.tableW_TmpStampa.t27Column) = value
            End Set
        End Property

        Public Function Ist27Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t27Column)
        End Function

        Public Sub Sett27Null()
            Me(Me.tableW_TmpStampa.t27Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads t28 as a Boolean. It throws InvalidCastException on DBNull.
        ''' </summary>
        Public Property t28() As Boolean
            Get
                Return CType(Me(Me.tableW_TmpStampa.t28Column), Boolean)
            End Get
            Set
                Me(Me.tableW_TmpStampa.t28Column) = value
            End Set
        End Property

        Public Function Ist28Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t28Column)
        End Function

        Public Sub Sett28Null()
            Me(Me.tableW_TmpStampa.t28Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads t29 as a Boolean. It throws InvalidCastException on DBNull.
        ''' </summary>
        Public Property t29() As Boolean
            Get
                Return CType(Me(Me.tableW_TmpStampa.t29Column), Boolean)
            End Get
            Set
                Me(Me.tableW_TmpStampa.t29Column) = value
            End Set
        End Property

        Public Function Ist29Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t29Column)
        End Function

        Public Sub Sett29Null()
            Me(Me.tableW_TmpStampa.t29Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads t30, the last Boolean column at index 242. It throws on DBNull.
        ''' </summary>
        Public Property t30() As Boolean
            Get
                Return CType(Me(Me.tableW_TmpStampa.t30Column), Boolean)
            End Get
            Set
                Me(Me.tableW_TmpStampa.t30Column) = value
            End Set
        End Property

        Public Function Ist30Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.t30Column)
        End Function

        Public Sub Sett30Null()
            Me(Me.tableW_TmpStampa.t30Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads n01 as a Decimal. A DBNull cell throws InvalidCastException, so test Isn01Null
        ''' first.
        ''' </summary>
        Public Property n01() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n01Column), Decimal)
            End Get
            Set
                ' Stores the Decimal through the indexer, so the n01 column receives it with its
                ' type check and change events.
                Me(Me.tableW_TmpStampa.n01Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True only for DBNull.Value, so a stored 0 in n01 is a value.
        ''' </summary>
        Public Function Isn01Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n01Column)
        End Function

        Public Sub Setn01Null()
            Me(Me.tableW_TmpStampa.n01Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n02() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n02Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n02Column) = value
            End Set
        End Property

        Public Function Isn02Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n02Column)
        End Function

        Public Sub Setn02Null()
            Me(Me.tableW_TmpStampa.n02Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n03() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n03Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n03Column) = value
            End Set
        End Property

        Public Function Isn03Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n03Column)
        End Function

        Public Sub Setn03Null()
            Me(Me.tableW_TmpStampa.n03Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n04() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n04Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n04Column) = value
            End Set
        End Property

        Public Function Isn04Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n04Column)
        End Function

        Public Sub Setn04Null()
            Me(Me.tableW_TmpStampa.n04Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n05() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n05Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n05Column) = value
            End Set
        End Property

        Public Function Isn05Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n05Column)
        End Function

        Public Sub Setn05Null()
            Me(Me.tableW_TmpStampa.n05Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n06() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n06Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n06Column) = value
            End Set
        End Property

        Public Function Isn06Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n06Column)
        End Function

        Public Sub Setn06Null()
            Me(Me.tableW_TmpStampa.n06Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n07() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n07Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n07Column) = value
            End Set
        End Property

        Public Function Isn07Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n07Column)
        End Function

        Public Sub Setn07Null()
            Me(Me.tableW_TmpStampa.n07Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n08() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n08Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n08Column) = value
            End Set
        End Property

        Public Function Isn08Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n08Column)
        End Function

        Public Sub Setn08Null()
            Me(Me.tableW_TmpStampa.n08Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n09() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n09Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n09Column) = value
            End Set
        End Property

        Public Function Isn09Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n09Column)
        End Function

        Public Sub Setn09Null()
            Me(Me.tableW_TmpStampa.n09Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads n10 as a Decimal. It throws on DBNull.
        ''' </summary>
        Public Property n10() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n10Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n10Column) = value
            End Set
        End Property

        Public Function Isn10Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n10Column)
        End Function

        Public Sub Setn10Null()
            Me(Me.tableW_TmpStampa.n10Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n11() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n11Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n11Column) = value
            End Set
        End Property

        Public Function Isn11Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n11Column)
        End Function

        Public Sub Setn11Null()
            Me(Me.tableW_TmpStampa.n11Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n12() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n12Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n12Column) = value
            End Set
        End Property

        Public Function Isn12Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n12Column)
        End Function

        Public Sub Setn12Null()
            Me(Me.tableW_TmpStampa.n12Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n13() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n13Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n13Column) = value
            End Set
        End Property

        Public Function Isn13Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n13Column)
        End Function

        Public Sub Setn13Null()
            Me(Me.tableW_TmpStampa.n13Column) = Global.System.Convert.DBNull
        End Sub

        Public Property n14() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n14Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n14Column) = value
            End Set
        End Property

        Public Function Isn14Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n14Column)
        End Function

        Public Sub Setn14Null()
            Me(Me.tableW_TmpStampa.n14Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads n15, the last Decimal at index 257. It throws InvalidCastException on DBNull.
        ''' </summary>
        Public Property n15() As Decimal
            Get
                Return CType(Me(Me.tableW_TmpStampa.n15Column), Decimal)
            End Get
            Set
                Me(Me.tableW_TmpStampa.n15Column) = value
            End Set
        End Property

        Public Function Isn15Null() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.n15Column)
        End Function

        Public Sub Setn15Null()
            Me(Me.tableW_TmpStampa.n15Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reads Logo as a Byte array. The CType throws InvalidCastException on DBNull, so test
        ''' IsLogoNull first.
        ''' </summary>
        Public Property Logo() As Byte()
            Get
                Return CType(Me(Me.tableW_TmpStampa.LogoColumn), Byte())
            End Get
            Set
                ' Writes the array through the row indexer into the Logo column.
                Me(Me.tableW_TmpStampa.LogoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guard for the Logo getter: True means reading Logo would throw.
        ''' </summary>
        Public Function IsLogoNull() As Boolean
            Return Me.IsNull(Me.tableW_TmpStampa.LogoColumn)
        End Function

        ''' <summary>
        ''' Clears Logo. The Logo getter throws after this until a new array is stored.
        ''' </summary>
        Public Sub SetLogoNull()
            Me(Me.tableW_TmpStampa.LogoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Signature for the W_TmpStampa row events: the sender, plus a W_TmpStampaRowChangeEvent.
    ''' </summary>
    Public Delegate Sub W_TmpStampaRowChangeEventHandler(ByVal sender As Object, ByVal e As W_TmpStampaRowChangeEvent)

    ''' <summary>
    ''' Event data holding a W_TmpStampaRow and a DataRowAction. Both are fixed in the constructor.
    ''' </summary>
    Public Class W_TmpStampaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As W_TmpStampaRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action as passed, without validation.
        ''' </summary>
        Public Sub New(ByVal row As W_TmpStampaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the affected row, typed so a handler can use properties such as IDUtente or Logo
        ''' directly.
        ''' </summary>
        Public ReadOnly Property Row() As W_TmpStampaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the DataRowAction that describes what happened to the row.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class MaxVersioneAliquoteRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed view of the row's table, set once in the constructor.
        ''' </summary>
        Private tableMaxVersioneAliquote As MaxVersioneAliquoteDataTable

        ''' <summary>
        ''' Friend keeps other assemblies from creating rows directly. The builder is supplied by
        ''' the DataTable that makes the row.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The CType throws InvalidCastException if the row's table is not a
            ' MaxVersioneAliquoteDataTable.
            Me.tableMaxVersioneAliquote = CType(Me.Table, MaxVersioneAliquoteDataTable)
        End Sub
    End Class

    ''' <summary>
    ''' Signature for the MaxVersioneAliquote row events: the sender, plus a
    ''' MaxVersioneAliquoteRowChangeEvent.
    ''' </summary>
    Public Delegate Sub MaxVersioneAliquoteRowChangeEventHandler(ByVal sender As Object, ByVal e As MaxVersioneAliquoteRowChangeEvent)

    ''' <summary>
    ''' Event data pairing a MaxVersioneAliquoteRow with a DataRowAction. Both are fixed when it is
    ''' constructed.
    ''' </summary>
    Public Class MaxVersioneAliquoteRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As MaxVersioneAliquoteRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action as passed, without checks.
        ''' </summary>
        Public Sub New(ByVal row As MaxVersioneAliquoteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the affected row typed as MaxVersioneAliquoteRow.
        ''' </summary>
        Public ReadOnly Property Row() As MaxVersioneAliquoteRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the DataRowAction that describes the change.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class CO_RegioniDataTable

        ''' <summary>
        ''' Names the table CO_Regioni and then initializes it between BeginInit and EndInit.
        ''' AppGen.InitClass calls this constructor.
        ''' </summary>
        Public Sub New()
            ' The name is set before initialization, so Tables.Add in AppGen can check it for
            ' duplicates.
            Me.TableName = "CO_Regioni"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Returns the cached IDReg column field. A Nothing result makes the DataRow indexer and
        ''' IsNull throw ArgumentNullException.
        ''' </summary>
        Public ReadOnly Property IDRegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDReg
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached DERE column field for use with the row indexer.
        ''' </summary>
        Public ReadOnly Property DEREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDERE
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached CORE column field.
        ''' </summary>
        Public ReadOnly Property COREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCORE
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached IMAC column field.
        ''' </summary>
        Public ReadOnly Property IMACColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMAC
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached IMAP column field.
        ''' </summary>
        Public ReadOnly Property IMAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMAP
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached ALAG column field, the last of the six CO_Regioni column accessors.
        ''' </summary>
        Public ReadOnly Property ALAGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnALAG
            End Get
        End Property

        ''' <summary>
        ''' Counts every row in Rows, including rows in Deleted state that have not yet been
        ''' accepted. Browsable(False) keeps this property out of designer property lists.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Lets callers write table(i). An index outside 0 to Count - 1 throws
        ''' IndexOutOfRangeException, and a row that is not a CO_RegioniRow throws
        ''' InvalidCastException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As CO_RegioniRow
            Get
                Return CType(Me.Rows(index), CO_RegioniRow)
            End Get
        End Property

        ''' <summary>
        ''' The CO_Regioni events share CO_RegioniRowChangeEventHandler, so handlers get a typed
        ''' CO_RegioniRow and its DataRowAction.
        ''' </summary>
        Public Event CO_RegioniRowChanging As CO_RegioniRowChangeEventHandler

        Public Event CO_RegioniRowChanged As CO_RegioniRowChangeEventHandler

        Public Event CO_RegioniRowDeleting As CO_RegioniRowChangeEventHandler
    End Class

    ''' <summary>
    ''' Signature for the CO_Regioni row events: the sender, plus a CO_RegioniRowChangeEvent.
    ''' </summary>
    Public Delegate Sub CO_RegioniRowChangeEventHandler(ByVal sender As Object, ByVal e As CO_RegioniRowChangeEvent)

    ''' <summary>
    ''' Event data pairing a CO_RegioniRow with a DataRowAction. Both are fixed in the constructor.
    ''' </summary>
    Public Class CO_RegioniRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As CO_RegioniRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action as passed, without validation.
        ''' </summary>
        Public Sub New(ByVal row As CO_RegioniRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the affected row typed as CO_RegioniRow.
        ''' </summary>
        Public ReadOnly Property Row() As CO_RegioniRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the DataRowAction that describes the change.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Y_MonitorDataTable

        ''' <summary>
        ''' Builds a row from eight values in column order and appends it. ID is at index 0,
        ''' CodiceSessione (a Guid) at 1, IDUtente at 2, Attivita at 3, Stato at 4, CodErogante at
        ''' 5, CodDipendente at 6 and DescrizioneStato at 7.
        ''' </summary>
        Public Overloads Function AddY_MonitorRow(ByVal ID As Integer, ByVal CodiceSessione As Guid, ByVal IDUtente As Integer, ByVal Attivita As Integer, ByVal Stato As Integer, ByVal CodErogante As Integer, ByVal CodDipendente As Integer, ByVal DescrizioneStato As String) As Y_MonitorRow
            ' NewRow creates a detached row with the column defaults. The CType throws
            ' InvalidCastException unless the table produces Y_MonitorRow objects.
            Dim row As Y_MonitorRow = CType(Me.NewRow(), Y_MonitorRow)
            ' ItemArray fills the columns by position, so the eight values land in the first eight
            ' columns in the order given. An array longer than the column count throws
            ' ArgumentException.
            row.ItemArray = New Object() {ID, CodiceSessione, IDUtente, Attivita, Stato, CodErogante, CodDipendente, DescrizioneStato}
            ' The row joins the table here. Constraint checks run now, so a duplicate key value
            ' throws ConstraintException.
            Me.Rows.Add(row)
            ' Returns the added row, now in Added state, so the caller can keep it and later pass
            ' it to RemoveY_MonitorRow.
            Return row
        End Function

        ''' <summary>
        ''' Takes a row out of Y_Monitor. DataRowCollection.Remove works like Delete followed by
        ''' AcceptChanges, so the row is detached at once, and a later data adapter Update sees no
        ''' deletion to send for it.
        ''' </summary>
        Public Sub RemoveY_MonitorRow(ByVal row As Y_MonitorRow)
            ' Once removed, the row's data can no longer be read through the table, so callers
            ' should take any values they need before calling this.
            Me.Rows.Remove(row)
        End Sub
    End Class

    ''' <summary>
    ''' Signature for the Y_Monitor row events: the sender, plus a Y_MonitorRowChangeEvent.
    ''' </summary>
    Public Delegate Sub Y_MonitorRowChangeEventHandler(ByVal sender As Object, ByVal e As Y_MonitorRowChangeEvent)

    ''' <summary>
    ''' Event data pairing a Y_MonitorRow with a DataRowAction. Both are fixed in the constructor.
    ''' </summary>
    Public Class Y_MonitorRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Y_MonitorRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action as passed, without checks, so Row can be Nothing.
        ''' </summary>
        Public Sub New(ByVal row As Y_MonitorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the affected row typed as Y_MonitorRow.
        ''' </summary>
        Public ReadOnly Property Row() As Y_MonitorRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the DataRowAction that describes what happened to the row.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
