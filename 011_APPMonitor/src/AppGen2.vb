' Completes the typed DataSet AppGen2 (no .xsd and no dataset piece exists in this part): the W_TmpStampa table
' that clsStampeTemporanee and the W_TmpStampaTableAdapter pieces use. The columns come from the table as the
' adapter's SELECT * reads it; the row gives the typed members that clsStampeTemporanee reads and sets.
Option Strict Off
Option Explicit On

Partial Public Class AppGen2
    Inherits Global.System.Data.DataSet

    Partial Public Class W_TmpStampaDataTable
        Inherits Global.System.Data.TypedTableBase(Of W_TmpStampaRow)

        ''' <summary>
        ''' Only the name is set here. No DataColumn is declared, so a table made with this
        ''' constructor starts with an empty Columns collection. Every row property below looks its
        ''' column up by name, so those columns must be added first, for example by a data adapter's
        ''' Fill or FillSchema. Until then, reading or setting any property makes the DataRow
        ''' indexer throw ArgumentException for the unknown name.
        ''' </summary>
        Public Sub New()
            ' A DataSet's Tables collection is searched by this string, so Tables("W_TmpStampa")
            ' finds the table only while the name stays exactly this. The row class below does not
            ' depend on the name.
            Me.TableName = "W_TmpStampa"
        End Sub

        ''' <summary>
        ''' DataTable calls this whenever it creates a row, through NewRow or while a data adapter
        ''' loads records, so each row in the table is a W_TmpStampaRow. The TypedTableBase
        ''' enumeration casts every row to W_TmpStampaRow, so returning a plain DataRow here would
        ''' make a For Each over the table throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New W_TmpStampaRow(builder)
        End Function

        ''' <summary>
        ''' This must name the same class that NewRowFromBuilder builds. The DataTable base uses
        ''' this type when it creates arrays of its rows, so the two overrides have to change
        ''' together.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(W_TmpStampaRow)
        End Function
    End Class

    Partial Public Class W_TmpStampaRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The constructor is Friend and needs the DataRowBuilder that a DataTable hands out, so
        ''' rows come from the table through NewRow or a fill. A row from NewRow stays Detached
        ''' until it is passed to Rows.Add.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub


        ''' <summary>
        ''' With Option Strict Off, the Object from the indexer is converted to Integer at run time.
        ''' For example, an Int32 value 42 returns 42, an Int64 value 42 is narrowed to 42, and
        ''' anything above 2147483647 raises OverflowException. DBNull is not turned into 0; the
        ''' conversion throws InvalidCastException, so callers check IsNull("IDUtente") first when
        ''' the column can be empty.
        ''' </summary>
        Public Property IDUtente() As Integer
            Get
                ' The row must still be readable. On a Deleted row the default version no longer
                ' exists, and the indexer throws DeletedRowInaccessibleException, so loops over
                ' the table skip rows whose RowState is Deleted before calling any getter.
                Return Me("IDUtente")
            End Get
            Set(value As Integer)
                ' The DataRow indexer boxes the Integer and converts it to the column's own
                ' DataType. It raises the table's ColumnChanging and ColumnChanged events and
                ' moves an Unchanged row to Modified, which is how DataAdapter.Update picks the
                ' rows to send. Inside BeginEdit the value stays in the Proposed version until
                ' EndEdit or CancelEdit.
                Me("IDUtente") = value
            End Set
        End Property

        ''' <summary>
        ''' This property has no setter, so typed code can only read it. The column itself is still
        ''' writable through the row's indexer, and nothing here marks the DataColumn read-only.
        ''' </summary>
        Public ReadOnly Property IDRiga() As Long
            Get
                ' The Long conversion widens any integral value. For example, an Int32 7 returns
                ' 7L and an Int64 9000000000 is returned unchanged.
                Return Me("IDRiga")
            End Get
        End Property

        ''' <summary>
        ''' The getter reads the row's Default version. During an edit begun with BeginEdit that is
        ''' the Proposed value just assigned; otherwise it is the Current one. So a read right after
        ''' a set within one edit already sees the new number.
        ''' </summary>
        Public Property CodErogante() As Integer
            Get
                ' A fractional column value is rounded, not truncated, by the Integer conversion,
                ' with halves going to the even neighbour: 2.5 gives 2 and 3.5 gives 4.
                Return Me("CodErogante")
            End Get
            Set(value As Integer)
                ' The assignment changes only the in-memory row and its RowState. The stored
                ' record is untouched until the changed row is sent back through an adapter.
                Me("CodErogante") = value
            End Set
        End Property

        ''' <summary>
        ''' When the column's DataType is not Int32, the indexer converts the assigned Integer. For
        ''' example, 15 into a Decimal column stores 15D. A value the column cannot store makes the
        ''' indexer throw ArgumentException naming the column.
        ''' </summary>
        Public Property CodDipendente() As Integer
            Get
                ' On a Detached row fresh from NewRow, the getter returns the column's
                ' DefaultValue. That is DBNull unless the column sets another default, so reading
                ' this before assigning it throws InvalidCastException.
                Return Me("CodDipendente")
            End Get
            Set(value As Integer)
                Me("CodDipendente") = value
            End Set
        End Property

        ''' <summary>
        ''' Each property resolves its column name through the row's column collection on every
        ''' call. When no exact match exists, the lookup falls back to a case-insensitive one, so a
        ''' column loaded as "PAGINA" is still found. Two columns differing only in case would make
        ''' that fallback lookup fail.
        ''' </summary>
        Public Property Pagina() As Integer
            Get
                Return Me("Pagina")
            End Get
            Set(value As Integer)
                Me("Pagina") = value
            End Set
        End Property

        Public Property Modello() As Integer
            Get
                Return Me("Modello")
            End Get
            Set(value As Integer)
                ' Once the table or row calls AcceptChanges, the assigned value becomes both the
                ' Original and Current version and the row returns to Unchanged. RejectChanges
                ' before that restores the previous number.
                Me("Modello") = value
            End Set
        End Property

        ''' <summary>
        ''' Quadro is the last member with a setter. The six Integer properties from IDUtente to
        ''' Quadro are the only writable ones; every member from Livello1 to Logo only reads its
        ''' column.
        ''' </summary>
        Public Property Quadro() As Integer
            Get
                Return Me("Quadro")
            End Get
            Set(value As Integer)
                Me("Quadro") = value
            End Set
        End Property

        ''' <summary>
        ''' The String getters convert whatever the column holds. A String comes back as is, and a
        ''' number such as Int32 12 becomes "12". DBNull throws InvalidCastException instead of
        ''' giving Nothing or an empty string, so a nullable text column must be tested with IsNull
        ''' before reading.
        ''' </summary>
        Public ReadOnly Property Livello1() As String
            Get
                Return Me("Livello1")
            End Get
        End Property

        Public ReadOnly Property Livello2() As String
            Get
                Return Me("Livello2")
            End Get
        End Property

        ''' <summary>
        ''' A Double column value is formatted with the current culture. For example, 1.5 reads as
        ''' "1,5" on a machine with a comma decimal separator, so comparing these strings with fixed
        ''' literals depends on that setting.
        ''' </summary>
        Public ReadOnly Property Livello3() As String
            Get
                Return Me("Livello3")
            End Get
        End Property

        ''' <summary>
        ''' The text is returned raw. This class neither parses nor checks it, so any meaning of its
        ''' value is decided by the code that reads it.
        ''' </summary>
        Public ReadOnly Property TipoOrdinamento() As String
            Get
                Return Me("TipoOrdinamento")
            End Get
        End Property

        Public ReadOnly Property Ordinamento() As String
            Get
                Return Me("Ordinamento")
            End Get
        End Property

        ''' <summary>
        ''' TMP001 starts a run of 200 String properties, TMP001 to TMP200, each a plain read of the
        ''' column with the same name. None has a setter, so these columns get values only through
        ''' the indexer or by loading from the database.
        ''' </summary>
        Public ReadOnly Property TMP001() As String
            Get
                ' Names use three digits with leading zeros. The property name and the column
                ' string must change together: the compiler checks only the property name, and a
                ' wrong column string fails only at run time with ArgumentException.
                Return Me("TMP001")
            End Get
        End Property

        Public ReadOnly Property TMP002() As String
            Get
                Return Me("TMP002")
            End Get
        End Property

        Public ReadOnly Property TMP003() As String
            Get
                Return Me("TMP003")
            End Get
        End Property

        Public ReadOnly Property TMP004() As String
            Get
                Return Me("TMP004")
            End Get
        End Property

        Public ReadOnly Property TMP005() As String
            Get
                Return Me("TMP005")
            End Get
        End Property

        Public ReadOnly Property TMP006() As String
            Get
                Return Me("TMP006")
            End Get
        End Property

        Public ReadOnly Property TMP007() As String
            Get
                Return Me("TMP007")
            End Get
        End Property

        Public ReadOnly Property TMP008() As String
            Get
                Return Me("TMP008")
            End Get
        End Property

        Public ReadOnly Property TMP009() As String
            Get
                Return Me("TMP009")
            End Get
        End Property

        Public ReadOnly Property TMP010() As String
            Get
                Return Me("TMP010")
            End Get
        End Property

        Public ReadOnly Property TMP011() As String
            Get
                Return Me("TMP011")
            End Get
        End Property

        Public ReadOnly Property TMP012() As String
            Get
                Return Me("TMP012")
            End Get
        End Property

        Public ReadOnly Property TMP013() As String
            Get
                Return Me("TMP013")
            End Get
        End Property

        Public ReadOnly Property TMP014() As String
            Get
                Return Me("TMP014")
            End Get
        End Property

        Public ReadOnly Property TMP015() As String
            Get
                Return Me("TMP015")
            End Get
        End Property

        Public ReadOnly Property TMP016() As String
            Get
                Return Me("TMP016")
            End Get
        End Property

        Public ReadOnly Property TMP017() As String
            Get
                Return Me("TMP017")
            End Get
        End Property

        Public ReadOnly Property TMP018() As String
            Get
                Return Me("TMP018")
            End Get
        End Property

        Public ReadOnly Property TMP019() As String
            Get
                Return Me("TMP019")
            End Get
        End Property

        Public ReadOnly Property TMP020() As String
            Get
                Return Me("TMP020")
            End Get
        End Property

        Public ReadOnly Property TMP021() As String
            Get
                Return Me("TMP021")
            End Get
        End Property

        Public ReadOnly Property TMP022() As String
            Get
                Return Me("TMP022")
            End Get
        End Property

        Public ReadOnly Property TMP023() As String
            Get
                Return Me("TMP023")
            End Get
        End Property

        Public ReadOnly Property TMP024() As String
            Get
                Return Me("TMP024")
            End Get
        End Property

        Public ReadOnly Property TMP025() As String
            Get
                Return Me("TMP025")
            End Get
        End Property

        Public ReadOnly Property TMP026() As String
            Get
                Return Me("TMP026")
            End Get
        End Property

        Public ReadOnly Property TMP027() As String
            Get
                Return Me("TMP027")
            End Get
        End Property

        Public ReadOnly Property TMP028() As String
            Get
                Return Me("TMP028")
            End Get
        End Property

        Public ReadOnly Property TMP029() As String
            Get
                Return Me("TMP029")
            End Get
        End Property

        Public ReadOnly Property TMP030() As String
            Get
                Return Me("TMP030")
            End Get
        End Property

        Public ReadOnly Property TMP031() As String
            Get
                Return Me("TMP031")
            End Get
        End Property

        Public ReadOnly Property TMP032() As String
            Get
                Return Me("TMP032")
            End Get
        End Property

        Public ReadOnly Property TMP033() As String
            Get
                Return Me("TMP033")
            End Get
        End Property

        Public ReadOnly Property TMP034() As String
            Get
                Return Me("TMP034")
            End Get
        End Property

        Public ReadOnly Property TMP035() As String
            Get
                Return Me("TMP035")
            End Get
        End Property

        Public ReadOnly Property TMP036() As String
            Get
                Return Me("TMP036")
            End Get
        End Property

        Public ReadOnly Property TMP037() As String
            Get
                Return Me("TMP037")
            End Get
        End Property

        Public ReadOnly Property TMP038() As String
            Get
                Return Me("TMP038")
            End Get
        End Property

        Public ReadOnly Property TMP039() As String
            Get
                Return Me("TMP039")
            End Get
        End Property

        ''' <summary>
        ''' There is no indexed member for this run. Code that wants column k by number must build
        ''' the name with three digits: k = 7 gives "TMP007" and k = 150 gives "TMP150", while
        ''' "TMP7" or "TMP07" matches no column.
        ''' </summary>
        Public ReadOnly Property TMP040() As String
            Get
                Return Me("TMP040")
            End Get
        End Property

        Public ReadOnly Property TMP041() As String
            Get
                Return Me("TMP041")
            End Get
        End Property

        Public ReadOnly Property TMP042() As String
            Get
                Return Me("TMP042")
            End Get
        End Property

        Public ReadOnly Property TMP043() As String
            Get
                Return Me("TMP043")
            End Get
        End Property

        Public ReadOnly Property TMP044() As String
            Get
                Return Me("TMP044")
            End Get
        End Property

        Public ReadOnly Property TMP045() As String
            Get
                Return Me("TMP045")
            End Get
        End Property

        Public ReadOnly Property TMP046() As String
            Get
                Return Me("TMP046")
            End Get
        End Property

        Public ReadOnly Property TMP047() As String
            Get
                Return Me("TMP047")
            End Get
        End Property

        Public ReadOnly Property TMP048() As String
            Get
                Return Me("TMP048")
            End Get
        End Property

        Public ReadOnly Property TMP049() As String
            Get
                Return Me("TMP049")
            End Get
        End Property

        Public ReadOnly Property TMP050() As String
            Get
                Return Me("TMP050")
            End Get
        End Property

        Public ReadOnly Property TMP051() As String
            Get
                Return Me("TMP051")
            End Get
        End Property

        Public ReadOnly Property TMP052() As String
            Get
                Return Me("TMP052")
            End Get
        End Property

        Public ReadOnly Property TMP053() As String
            Get
                Return Me("TMP053")
            End Get
        End Property

        Public ReadOnly Property TMP054() As String
            Get
                Return Me("TMP054")
            End Get
        End Property

        Public ReadOnly Property TMP055() As String
            Get
                Return Me("TMP055")
            End Get
        End Property

        Public ReadOnly Property TMP056() As String
            Get
                Return Me("TMP056")
            End Get
        End Property

        Public ReadOnly Property TMP057() As String
            Get
                Return Me("TMP057")
            End Get
        End Property

        Public ReadOnly Property TMP058() As String
            Get
                Return Me("TMP058")
            End Get
        End Property

        Public ReadOnly Property TMP059() As String
            Get
                Return Me("TMP059")
            End Get
        End Property

        Public ReadOnly Property TMP060() As String
            Get
                Return Me("TMP060")
            End Get
        End Property

        Public ReadOnly Property TMP061() As String
            Get
                Return Me("TMP061")
            End Get
        End Property

        Public ReadOnly Property TMP062() As String
            Get
                Return Me("TMP062")
            End Get
        End Property

        Public ReadOnly Property TMP063() As String
            Get
                Return Me("TMP063")
            End Get
        End Property

        Public ReadOnly Property TMP064() As String
            Get
                Return Me("TMP064")
            End Get
        End Property

        Public ReadOnly Property TMP065() As String
            Get
                Return Me("TMP065")
            End Get
        End Property

        Public ReadOnly Property TMP066() As String
            Get
                Return Me("TMP066")
            End Get
        End Property

        Public ReadOnly Property TMP067() As String
            Get
                Return Me("TMP067")
            End Get
        End Property

        Public ReadOnly Property TMP068() As String
            Get
                Return Me("TMP068")
            End Get
        End Property

        Public ReadOnly Property TMP069() As String
            Get
                Return Me("TMP069")
            End Get
        End Property

        Public ReadOnly Property TMP070() As String
            Get
                Return Me("TMP070")
            End Get
        End Property

        Public ReadOnly Property TMP071() As String
            Get
                Return Me("TMP071")
            End Get
        End Property

        Public ReadOnly Property TMP072() As String
            Get
                Return Me("TMP072")
            End Get
        End Property

        Public ReadOnly Property TMP073() As String
            Get
                Return Me("TMP073")
            End Get
        End Property

        Public ReadOnly Property TMP074() As String
            Get
                Return Me("TMP074")
            End Get
        End Property

        Public ReadOnly Property TMP075() As String
            Get
                Return Me("TMP075")
            End Get
        End Property

        Public ReadOnly Property TMP076() As String
            Get
                Return Me("TMP076")
            End Get
        End Property

        Public ReadOnly Property TMP077() As String
            Get
                Return Me("TMP077")
            End Get
        End Property

        Public ReadOnly Property TMP078() As String
            Get
                Return Me("TMP078")
            End Get
        End Property

        Public ReadOnly Property TMP079() As String
            Get
                Return Me("TMP079")
            End Get
        End Property

        Public ReadOnly Property TMP080() As String
            Get
                Return Me("TMP080")
            End Get
        End Property

        Public ReadOnly Property TMP081() As String
            Get
                Return Me("TMP081")
            End Get
        End Property

        Public ReadOnly Property TMP082() As String
            Get
                Return Me("TMP082")
            End Get
        End Property

        Public ReadOnly Property TMP083() As String
            Get
                Return Me("TMP083")
            End Get
        End Property

        Public ReadOnly Property TMP084() As String
            Get
                Return Me("TMP084")
            End Get
        End Property

        Public ReadOnly Property TMP085() As String
            Get
                Return Me("TMP085")
            End Get
        End Property

        Public ReadOnly Property TMP086() As String
            Get
                Return Me("TMP086")
            End Get
        End Property

        Public ReadOnly Property TMP087() As String
            Get
                Return Me("TMP087")
            End Get
        End Property

        Public ReadOnly Property TMP088() As String
            Get
                Return Me("TMP088")
            End Get
        End Property

        Public ReadOnly Property TMP089() As String
            Get
                Return Me("TMP089")
            End Get
        End Property

        Public ReadOnly Property TMP090() As String
            Get
                Return Me("TMP090")
            End Get
        End Property

        Public ReadOnly Property TMP091() As String
            Get
                Return Me("TMP091")
            End Get
        End Property

        Public ReadOnly Property TMP092() As String
            Get
                Return Me("TMP092")
            End Get
        End Property

        Public ReadOnly Property TMP093() As String
            Get
                Return Me("TMP093")
            End Get
        End Property

        Public ReadOnly Property TMP094() As String
            Get
                Return Me("TMP094")
            End Get
        End Property

        Public ReadOnly Property TMP095() As String
            Get
                Return Me("TMP095")
            End Get
        End Property

        Public ReadOnly Property TMP096() As String
            Get
                Return Me("TMP096")
            End Get
        End Property

        Public ReadOnly Property TMP097() As String
            Get
                Return Me("TMP097")
            End Get
        End Property

        Public ReadOnly Property TMP098() As String
            Get
                Return Me("TMP098")
            End Get
        End Property

        Public ReadOnly Property TMP099() As String
            Get
                Return Me("TMP099")
            End Get
        End Property

        ''' <summary>
        ''' From TMP100 on, the number fills all three digits, so the names still sort in numeric
        ''' order as text. "TMP099" sorts before "TMP100"; with unpadded names, "TMP99" would sort
        ''' after "TMP100".
        ''' </summary>
        Public ReadOnly Property TMP100() As String
            Get
                Return Me("TMP100")
            End Get
        End Property

        Public ReadOnly Property TMP101() As String
            Get
                Return Me("TMP101")
            End Get
        End Property

        Public ReadOnly Property TMP102() As String
            Get
                Return Me("TMP102")
            End Get
        End Property

        Public ReadOnly Property TMP103() As String
            Get
                Return Me("TMP103")
            End Get
        End Property

        Public ReadOnly Property TMP104() As String
            Get
                Return Me("TMP104")
            End Get
        End Property

        Public ReadOnly Property TMP105() As String
            Get
                Return Me("TMP105")
            End Get
        End Property

        Public ReadOnly Property TMP106() As String
            Get
                Return Me("TMP106")
            End Get
        End Property

        Public ReadOnly Property TMP107() As String
            Get
                Return Me("TMP107")
            End Get
        End Property

        Public ReadOnly Property TMP108() As String
            Get
                Return Me("TMP108")
            End Get
        End Property

        Public ReadOnly Property TMP109() As String
            Get
                Return Me("TMP109")
            End Get
        End Property

        Public ReadOnly Property TMP110() As String
            Get
                Return Me("TMP110")
            End Get
        End Property

        Public ReadOnly Property TMP111() As String
            Get
                Return Me("TMP111")
            End Get
        End Property

        Public ReadOnly Property TMP112() As String
            Get
                Return Me("TMP112")
            End Get
        End Property

        Public ReadOnly Property TMP113() As String
            Get
                Return Me("TMP113")
            End Get
        End Property

        Public ReadOnly Property TMP114() As String
            Get
                Return Me("TMP114")
            End Get
        End Property

        Public ReadOnly Property TMP115() As String
            Get
                Return Me("TMP115")
            End Get
        End Property

        Public ReadOnly Property TMP116() As String
            Get
                Return Me("TMP116")
            End Get
        End Property

        Public ReadOnly Property TMP117() As String
            Get
                Return Me("TMP117")
            End Get
        End Property

        Public ReadOnly Property TMP118() As String
            Get
                Return Me("TMP118")
            End Get
        End Property

        Public ReadOnly Property TMP119() As String
            Get
                Return Me("TMP119")
            End Get
        End Property

        Public ReadOnly Property TMP120() As String
            Get
                Return Me("TMP120")
            End Get
        End Property

        Public ReadOnly Property TMP121() As String
            Get
                Return Me("TMP121")
            End Get
        End Property

        Public ReadOnly Property TMP122() As String
            Get
                Return Me("TMP122")
            End Get
        End Property

        Public ReadOnly Property TMP123() As String
            Get
                Return Me("TMP123")
            End Get
        End Property

        Public ReadOnly Property TMP124() As String
            Get
                Return Me("TMP124")
            End Get
        End Property

        Public ReadOnly Property TMP125() As String
            Get
                Return Me("TMP125")
            End Get
        End Property

        Public ReadOnly Property TMP126() As String
            Get
                Return Me("TMP126")
            End Get
        End Property

        Public ReadOnly Property TMP127() As String
            Get
                Return Me("TMP127")
            End Get
        End Property

        Public ReadOnly Property TMP128() As String
            Get
                Return Me("TMP128")
            End Get
        End Property

        Public ReadOnly Property TMP129() As String
            Get
                Return Me("TMP129")
            End Get
        End Property

        Public ReadOnly Property TMP130() As String
            Get
                Return Me("TMP130")
            End Get
        End Property

        Public ReadOnly Property TMP131() As String
            Get
                Return Me("TMP131")
            End Get
        End Property

        Public ReadOnly Property TMP132() As String
            Get
                Return Me("TMP132")
            End Get
        End Property

        Public ReadOnly Property TMP133() As String
            Get
                Return Me("TMP133")
            End Get
        End Property

        Public ReadOnly Property TMP134() As String
            Get
                Return Me("TMP134")
            End Get
        End Property

        Public ReadOnly Property TMP135() As String
            Get
                Return Me("TMP135")
            End Get
        End Property

        Public ReadOnly Property TMP136() As String
            Get
                Return Me("TMP136")
            End Get
        End Property

        Public ReadOnly Property TMP137() As String
            Get
                Return Me("TMP137")
            End Get
        End Property

        Public ReadOnly Property TMP138() As String
            Get
                Return Me("TMP138")
            End Get
        End Property

        Public ReadOnly Property TMP139() As String
            Get
                Return Me("TMP139")
            End Get
        End Property

        Public ReadOnly Property TMP140() As String
            Get
                Return Me("TMP140")
            End Get
        End Property

        Public ReadOnly Property TMP141() As String
            Get
                Return Me("TMP141")
            End Get
        End Property

        Public ReadOnly Property TMP142() As String
            Get
                Return Me("TMP142")
            End Get
        End Property

        Public ReadOnly Property TMP143() As String
            Get
                Return Me("TMP143")
            End Get
        End Property

        Public ReadOnly Property TMP144() As String
            Get
                Return Me("TMP144")
            End Get
        End Property

        Public ReadOnly Property TMP145() As String
            Get
                Return Me("TMP145")
            End Get
        End Property

        Public ReadOnly Property TMP146() As String
            Get
                Return Me("TMP146")
            End Get
        End Property

        Public ReadOnly Property TMP147() As String
            Get
                Return Me("TMP147")
            End Get
        End Property

        Public ReadOnly Property TMP148() As String
            Get
                Return Me("TMP148")
            End Get
        End Property

        Public ReadOnly Property TMP149() As String
            Get
                Return Me("TMP149")
            End Get
        End Property

        ''' <summary>
        ''' Row("TMP" &amp; k.ToString("000")) with k = 150 reads the same column as TMP150. The
        ''' difference is that the indexer returns the raw Object without the String conversion, so
        ''' DBNull comes back as a value instead of raising an exception.
        ''' </summary>
        Public ReadOnly Property TMP150() As String
            Get
                Return Me("TMP150")
            End Get
        End Property

        Public ReadOnly Property TMP151() As String
            Get
                Return Me("TMP151")
            End Get
        End Property

        Public ReadOnly Property TMP152() As String
            Get
                Return Me("TMP152")
            End Get
        End Property

        Public ReadOnly Property TMP153() As String
            Get
                Return Me("TMP153")
            End Get
        End Property

        Public ReadOnly Property TMP154() As String
            Get
                Return Me("TMP154")
            End Get
        End Property

        Public ReadOnly Property TMP155() As String
            Get
                Return Me("TMP155")
            End Get
        End Property

        Public ReadOnly Property TMP156() As String
            Get
                Return Me("TMP156")
            End Get
        End Property

        Public ReadOnly Property TMP157() As String
            Get
                Return Me("TMP157")
            End Get
        End Property

        Public ReadOnly Property TMP158() As String
            Get
                Return Me("TMP158")
            End Get
        End Property

        Public ReadOnly Property TMP159() As String
            Get
                Return Me("TMP159")
            End Get
        End Property

        Public ReadOnly Property TMP160() As String
            Get
                Return Me("TMP160")
            End Get
        End Property

        Public ReadOnly Property TMP161() As String
            Get
                Return Me("TMP161")
            End Get
        End Property

        Public ReadOnly Property TMP162() As String
            Get
                Return Me("TMP162")
            End Get
        End Property

        Public ReadOnly Property TMP163() As String
            Get
                Return Me("TMP163")
            End Get
        End Property

        Public ReadOnly Property TMP164() As String
            Get
                Return Me("TMP164")
            End Get
        End Property

        Public ReadOnly Property TMP165() As String
            Get
                Return Me("TMP165")
            End Get
        End Property

        Public ReadOnly Property TMP166() As String
            Get
                Return Me("TMP166")
            End Get
        End Property

        Public ReadOnly Property TMP167() As String
            Get
                Return Me("TMP167")
            End Get
        End Property

        Public ReadOnly Property TMP168() As String
            Get
                Return Me("TMP168")
            End Get
        End Property

        Public ReadOnly Property TMP169() As String
            Get
                Return Me("TMP169")
            End Get
        End Property

        Public ReadOnly Property TMP170() As String
            Get
                Return Me("TMP170")
            End Get
        End Property

        Public ReadOnly Property TMP171() As String
            Get
                Return Me("TMP171")
            End Get
        End Property

        Public ReadOnly Property TMP172() As String
            Get
                Return Me("TMP172")
            End Get
        End Property

        Public ReadOnly Property TMP173() As String
            Get
                Return Me("TMP173")
            End Get
        End Property

        Public ReadOnly Property TMP174() As String
            Get
                Return Me("TMP174")
            End Get
        End Property

        Public ReadOnly Property TMP175() As String
            Get
                Return Me("TMP175")
            End Get
        End Property

        Public ReadOnly Property TMP176() As String
            Get
                Return Me("TMP176")
            End Get
        End Property

        Public ReadOnly Property TMP177() As String
            Get
                Return Me("TMP177")
            End Get
        End Property

        Public ReadOnly Property TMP178() As String
            Get
                Return Me("TMP178")
            End Get
        End Property

        Public ReadOnly Property TMP179() As String
            Get
                Return Me("TMP179")
            End Get
        End Property

        Public ReadOnly Property TMP180() As String
            Get
                Return Me("TMP180")
            End Get
        End Property

        Public ReadOnly Property TMP181() As String
            Get
                Return Me("TMP181")
            End Get
        End Property

        Public ReadOnly Property TMP182() As String
            Get
                Return Me("TMP182")
            End Get
        End Property

        Public ReadOnly Property TMP183() As String
            Get
                Return Me("TMP183")
            End Get
        End Property

        Public ReadOnly Property TMP184() As String
            Get
                Return Me("TMP184")
            End Get
        End Property

        Public ReadOnly Property TMP185() As String
            Get
                Return Me("TMP185")
            End Get
        End Property

        Public ReadOnly Property TMP186() As String
            Get
                Return Me("TMP186")
            End Get
        End Property

        Public ReadOnly Property TMP187() As String
            Get
                Return Me("TMP187")
            End Get
        End Property

        Public ReadOnly Property TMP188() As String
            Get
                Return Me("TMP188")
            End Get
        End Property

        Public ReadOnly Property TMP189() As String
            Get
                Return Me("TMP189")
            End Get
        End Property

        Public ReadOnly Property TMP190() As String
            Get
                Return Me("TMP190")
            End Get
        End Property

        Public ReadOnly Property TMP191() As String
            Get
                Return Me("TMP191")
            End Get
        End Property

        Public ReadOnly Property TMP192() As String
            Get
                Return Me("TMP192")
            End Get
        End Property

        Public ReadOnly Property TMP193() As String
            Get
                Return Me("TMP193")
            End Get
        End Property

        Public ReadOnly Property TMP194() As String
            Get
                Return Me("TMP194")
            End Get
        End Property

        Public ReadOnly Property TMP195() As String
            Get
                Return Me("TMP195")
            End Get
        End Property

        Public ReadOnly Property TMP196() As String
            Get
                Return Me("TMP196")
            End Get
        End Property

        Public ReadOnly Property TMP197() As String
            Get
                Return Me("TMP197")
            End Get
        End Property

        Public ReadOnly Property TMP198() As String
            Get
                Return Me("TMP198")
            End Get
        End Property

        Public ReadOnly Property TMP199() As String
            Get
                Return Me("TMP199")
            End Get
        End Property

        ''' <summary>
        ''' TMP200 is the last of the text run. A column TMP201 loaded into the table would still be
        ''' reachable through the indexer but has no typed member.
        ''' </summary>
        Public ReadOnly Property TMP200() As String
            Get
                Return Me("TMP200")
            End Get
        End Property

        ''' <summary>
        ''' Note gets the same String conversion as the numbered columns but is a separate column. A
        ''' loop that builds "TMPnnn" names does not reach it.
        ''' </summary>
        Public ReadOnly Property Note() As String
            Get
                Return Me("Note")
            End Get
        End Property

        ''' <summary>
        ''' t01 starts a run of 30 Boolean properties, t01 to t30, with two-digit names, unlike the
        ''' three-digit TMP names: k = 5 gives "t05". The conversion takes a Boolean column value
        ''' directly and turns zero into False and any other number into True; for example, Int32 2
        ''' reads True. Text "True" or "False" is parsed, and DBNull throws InvalidCastException.
        ''' </summary>
        Public ReadOnly Property t01() As Boolean
            Get
                Return Me("t01")
            End Get
        End Property

        Public ReadOnly Property t02() As Boolean
            Get
                Return Me("t02")
            End Get
        End Property

        Public ReadOnly Property t03() As Boolean
            Get
                Return Me("t03")
            End Get
        End Property

        Public ReadOnly Property t04() As Boolean
            Get
                Return Me("t04")
            End Get
        End Property

        Public ReadOnly Property t05() As Boolean
            Get
                Return Me("t05")
            End Get
        End Property

        Public ReadOnly Property t06() As Boolean
            Get
                Return Me("t06")
            End Get
        End Property

        Public ReadOnly Property t07() As Boolean
            Get
                Return Me("t07")
            End Get
        End Property

        Public ReadOnly Property t08() As Boolean
            Get
                Return Me("t08")
            End Get
        End Property

        Public ReadOnly Property t09() As Boolean
            Get
                Return Me("t09")
            End Get
        End Property

        Public ReadOnly Property t10() As Boolean
            Get
                Return Me("t10")
            End Get
        End Property

        Public ReadOnly Property t11() As Boolean
            Get
                Return Me("t11")
            End Get
        End Property

        Public ReadOnly Property t12() As Boolean
            Get
                Return Me("t12")
            End Get
        End Property

        Public ReadOnly Property t13() As Boolean
            Get
                Return Me("t13")
            End Get
        End Property

        Public ReadOnly Property t14() As Boolean
            Get
                Return Me("t14")
            End Get
        End Property

        Public ReadOnly Property t15() As Boolean
            Get
                Return Me("t15")
            End Get
        End Property

        Public ReadOnly Property t16() As Boolean
            Get
                Return Me("t16")
            End Get
        End Property

        Public ReadOnly Property t17() As Boolean
            Get
                Return Me("t17")
            End Get
        End Property

        Public ReadOnly Property t18() As Boolean
            Get
                Return Me("t18")
            End Get
        End Property

        Public ReadOnly Property t19() As Boolean
            Get
                Return Me("t19")
            End Get
        End Property

        Public ReadOnly Property t20() As Boolean
            Get
                Return Me("t20")
            End Get
        End Property

        Public ReadOnly Property t21() As Boolean
            Get
                Return Me("t21")
            End Get
        End Property

        Public ReadOnly Property t22() As Boolean
            Get
                Return Me("t22")
            End Get
        End Property

        Public ReadOnly Property t23() As Boolean
            Get
                Return Me("t23")
            End Get
        End Property

        Public ReadOnly Property t24() As Boolean
            Get
                Return Me("t24")
            End Get
        End Property

        Public ReadOnly Property t25() As Boolean
            Get
                Return Me("t25")
            End Get
        End Property

        Public ReadOnly Property t26() As Boolean
            Get
                Return Me("t26")
            End Get
        End Property

        Public ReadOnly Property t27() As Boolean
            Get
                Return Me("t27")
            End Get
        End Property

        Public ReadOnly Property t28() As Boolean
            Get
                Return Me("t28")
            End Get
        End Property

        Public ReadOnly Property t29() As Boolean
            Get
                Return Me("t29")
            End Get
        End Property

        ''' <summary>
        ''' t30 is the last flag. With no array or loop member, code that tests every flag must name
        ''' t01 to t30 one by one or build the names with two digits for 1 to 30.
        ''' </summary>
        Public ReadOnly Property t30() As Boolean
            Get
                Return Me("t30")
            End Get
        End Property

        ''' <summary>
        ''' n01 starts a run of 15 Double properties, n01 to n15. A Decimal column value becomes the
        ''' nearest Double: 12.5D reads exactly 12.5, but 0.1D reads the Double closest to 0.1, so
        ''' sums of these values can differ slightly from the same sum in Decimal. Int32 3 reads
        ''' 3.0, and DBNull throws InvalidCastException.
        ''' </summary>
        Public ReadOnly Property n01() As Double
            Get
                Return Me("n01")
            End Get
        End Property

        Public ReadOnly Property n02() As Double
            Get
                Return Me("n02")
            End Get
        End Property

        Public ReadOnly Property n03() As Double
            Get
                Return Me("n03")
            End Get
        End Property

        Public ReadOnly Property n04() As Double
            Get
                Return Me("n04")
            End Get
        End Property

        Public ReadOnly Property n05() As Double
            Get
                Return Me("n05")
            End Get
        End Property

        Public ReadOnly Property n06() As Double
            Get
                Return Me("n06")
            End Get
        End Property

        Public ReadOnly Property n07() As Double
            Get
                Return Me("n07")
            End Get
        End Property

        ''' <summary>
        ''' A text column value is parsed with the current culture's separators, so the same text,
        ''' such as "1,5", can yield different numbers on machines with different regional settings.
        ''' </summary>
        Public ReadOnly Property n08() As Double
            Get
                Return Me("n08")
            End Get
        End Property

        Public ReadOnly Property n09() As Double
            Get
                Return Me("n09")
            End Get
        End Property

        Public ReadOnly Property n10() As Double
            Get
                Return Me("n10")
            End Get
        End Property

        Public ReadOnly Property n11() As Double
            Get
                Return Me("n11")
            End Get
        End Property

        Public ReadOnly Property n12() As Double
            Get
                Return Me("n12")
            End Get
        End Property

        Public ReadOnly Property n13() As Double
            Get
                Return Me("n13")
            End Get
        End Property

        Public ReadOnly Property n14() As Double
            Get
                Return Me("n14")
            End Get
        End Property

        ''' <summary>
        ''' n15 is the last numeric column. A further n16 column would be reachable only through the
        ''' indexer unless a property with the matching two-digit name is added.
        ''' </summary>
        Public ReadOnly Property n15() As Double
            Get
                Return Me("n15")
            End Get
        End Property

        ''' <summary>
        ''' Logo is the only binary member. The column value must already be a Byte array, as a
        ''' binary database column loads it, and its contents are returned without conversion. An
        ''' empty column holds DBNull and the getter throws InvalidCastException, so IsNull("Logo")
        ''' is checked first when a record has no image.
        ''' </summary>
        Public ReadOnly Property Logo() As Byte()
            Get
                Return Me("Logo")
            End Get
        End Property

    End Class

End Class
