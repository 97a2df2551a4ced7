' DataSet3: the employee registry that frmMainXML's TPL Salute export reads, and its adapter,
' written as plain code because they were not in the project. Cell, Email and IBAN are the free
' fields s03, s01 and s09 of Z_AnaDP. A NULL column reads as Nothing.
Imports System.Data.SqlClient

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Only one table is added, and it keeps no field, so it is reached as Tables("Z_AnaDP") or
    ''' Tables(0).
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataSet3"
        Me.Tables.Add(New Z_AnaDPDataTable)
    End Sub

    Public Class Z_AnaDPDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_AnaDPRow)

        ''' <summary>
        ''' No columns are declared here. They are created from the query's result set when
        ''' SqlDataAdapter.Fill adds the missing columns, so the column names come from the SELECT
        ''' and its aliases.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "Z_AnaDP"
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Z_AnaDPRow
            Get
                Return CType(Me.Rows(index), Z_AnaDPRow)
            End Get
        End Property

        ''' <summary>
        ''' This override makes every row that Fill creates a Z_AnaDPRow, so Item's cast and the
        ''' typed properties work on rows from the adapter.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_AnaDPRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_AnaDPRow)
        End Function
    End Class

    Public Class Z_AnaDPRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' A NULL value gives Nothing, and anything else goes through CStr. For example, a NULL s09
        ''' makes IBAN return Nothing. A name that is not a column of the table makes IsNull throw.
        ''' </summary>
        Private Function Testo(ByVal colonna As String) As String
            If Me.IsNull(colonna) Then Return Nothing
            Return CStr(Me(colonna))
        End Function

        Public ReadOnly Property Cogd() As String
            Get
                Return Testo("Cogd")
            End Get
        End Property

        Public ReadOnly Property Nomd() As String
            Get
                Return Testo("Nomd")
            End Get
        End Property

        Public ReadOnly Property Cofi() As String
            Get
                Return Testo("Cofi")
            End Get
        End Property

        Public ReadOnly Property Cmna() As String
            Get
                Return Testo("Cmna")
            End Get
        End Property

        Public ReadOnly Property Tedi() As String
            Get
                Return Testo("Tedi")
            End Get
        End Property

        Public ReadOnly Property Cell() As String
            Get
                Return Testo("Cell")
            End Get
        End Property

        Public ReadOnly Property Email() As String
            Get
                Return Testo("Email")
            End Get
        End Property

        Public ReadOnly Property IBAN() As String
            Get
                Return Testo("IBAN")
            End Get
        End Property
    End Class

End Class

Namespace DataSet3TableAdapters

    Public Class Z_AnaDPTableAdapter
        Inherits DataSet1TableAdapters.AdapterLettura

        Public Function GetDataByCodErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As DataSet3.Z_AnaDPDataTable
            ' The aliases name the result columns Cell, Email and IBAN to match the row
            ' properties. CodErogante and CodDipendente are also returned, but they have no
            ' property.
            Return Leggi(Of DataSet3.Z_AnaDPDataTable)("SELECT CodErogante, CodDipendente, Cogd, Nomd, Cofi, Cmna, Tedi, s03 AS Cell, s01 AS Email, s09 AS IBAN FROM Z_AnaDP WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente",
                                                     New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@CodDipendente", CodDipendente))
        End Function
    End Class

End Namespace
