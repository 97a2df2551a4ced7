' DataSet1: the typed DataSet of RenvoLin, written as plain code because its designer file was not
' in the project. It holds only the members the table adapters and the cls* classes use. A table
' takes its columns from the query that fills it; Z_TabFiliali also has the typed Codice and Main.
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Each table is named after its database table, so an adapter that maps "Table" to that name
    ''' fills the matching table.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataSet1"
        Me.Tables.Add(New G_AnaErogDataTable)
        Me.Tables.Add(New Z_AnaDPDataTable)
        Me.Tables.Add(New Z_AusMeseTabDataTable)
        Me.Tables.Add(New Z_NumDP_ElaDataTable)
        Me.Tables.Add(New Z_NumDP_PerDataTable)
        Me.Tables.Add(New Z_TestiDP_PerDataTable)
        Me.Tables.Add(New Z_TestiDP_ElaDataTable)
        Me.Tables.Add(New Z_VarDPDataTable)
        Me.Tables.Add(New Z_CampiDPDataTable)
        Me.Tables.Add(New Z_TabFilialiDataTable)
        Me.Tables.Add(New CO_RegioniDataTable)
    End Sub

    ''' <summary>
    ''' This and the other plain tables declare no columns, so a fill adds them from the query
    ''' result. After a fill, their columns are those of whichever query ran, such as GetData or
    ''' GetDataByErogPerc.
    ''' </summary>
    Public Class G_AnaErogDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("G_AnaErog")
        End Sub
    End Class

    Public Class Z_AnaDPDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("Z_AnaDP")
        End Sub
    End Class

    Public Class Z_AusMeseTabDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("Z_AusMeseTab")
        End Sub
    End Class

    Public Class Z_NumDP_ElaDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("Z_NumDP_Ela")
        End Sub
    End Class

    Public Class Z_NumDP_PerDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("Z_NumDP_Per")
        End Sub
    End Class

    Public Class Z_TestiDP_PerDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("Z_TestiDP_Per")
        End Sub
    End Class

    Public Class Z_TestiDP_ElaDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("Z_TestiDP_Ela")
        End Sub
    End Class

    Public Class Z_VarDPDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("Z_VarDP")
        End Sub
    End Class

    Public Class Z_CampiDPDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("Z_CampiDP")
        End Sub
    End Class

    Public Class CO_RegioniDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("CO_Regioni")
        End Sub
    End Class

    ''' <summary>
    ''' Z_TabFiliali is the only typed table in DataSet1. The adapter fills it through SELECT *, so
    ''' its columns are those of the database table.
    ''' </summary>
    Public Class Z_TabFilialiDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_TabFilialiRow)
        Public Sub New()
            MyBase.New()
            Me.TableName = "Z_TabFiliali"
        End Sub
        ''' <summary>
        ''' The index is zero-based, and a value outside the row count throws from Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Z_TabFilialiRow
            Get
                Return CType(Me.Rows(index), Z_TabFilialiRow)
            End Get
        End Property
        ''' <summary>
        ''' Because of this override, every row the table creates, including rows made by a fill, is
        ''' a Z_TabFilialiRow, so the cast in Item holds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_TabFilialiRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_TabFilialiRow)
        End Function
    End Class

    Public Class Z_TabFilialiRow
        Inherits Global.System.Data.DataRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Public ReadOnly Property Codice() As Integer
            Get
                ' CInt fails on a NULL Codice, so this property expects the column to be filled.
                Return CInt(Me("Codice"))
            End Get
        End Property
        ''' <summary>Nothing when the column is NULL.</summary>
        Public ReadOnly Property Main() As String
            Get
                ' The IsNull test comes first because CStr on DBNull.Value throws.
                If Me.IsNull("Main") Then Return Nothing
                Return CStr(Me("Main"))
            End Get
        End Property
    End Class

End Class
