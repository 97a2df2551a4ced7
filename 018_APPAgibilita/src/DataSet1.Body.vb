' The body of DataSet1 that its designer pieces (DataSet1.Designer.vb, .2 to .6) build on, written
' as plain code because it was not in the project: the DataSet's constructor and its tables, the
' Filiali property that frmMain binds to, the row-change delegates, the parts of A_UtentiDataTable
' that its piece lacks (constructor, row indexer, two events, column properties), and the
' FilialiRowChangeEvent and PeriodiRowChangeEvent classes.
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    Private tableFiliali As FilialiDataTable

    ''' <summary>
    ''' Every table is built and added here, so the tables sit in Tables in the order A_Utenti,
    ''' P_TabCollocTesta, P_TabCollocamento, G_AnaErog, Z_AnaDP, Filiali, Periodi (indexes 0 to 6).
    ''' Only Filiali keeps a field, and the field and Tables hold the same instance. The other
    ''' tables are reached through Tables by name, such as Tables("A_Utenti").
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataSet1"
        Me.tableFiliali = New FilialiDataTable
        Me.Tables.Add(New A_UtentiDataTable)
        Me.Tables.Add(New P_TabCollocTestaDataTable)
        Me.Tables.Add(New P_TabCollocamentoDataTable)
        Me.Tables.Add(New G_AnaErogDataTable)
        Me.Tables.Add(New Z_AnaDPDataTable)
        Me.Tables.Add(Me.tableFiliali)
        Me.Tables.Add(New PeriodiDataTable)
    End Sub

    ''' <summary>
    ''' The table returned here is the one created in the constructor, so it is set for the whole
    ''' life of the DataSet, and rows a caller fills into it are also seen through Tables.
    ''' </summary>
    Public ReadOnly Property Filiali() As FilialiDataTable
        Get
            Return Me.tableFiliali
        End Get
    End Property

    ''' <summary>
    ''' Each delegate gives its table's row-change events their handler signature, a sender plus
    ''' that table's event arguments carrying the row and the DataRowAction.
    ''' </summary>
    Public Delegate Sub A_UtentiRowChangeEventHandler(ByVal sender As Object, ByVal e As A_UtentiRowChangeEvent)
    Public Delegate Sub P_TabCollocTestaRowChangeEventHandler(ByVal sender As Object, ByVal e As P_TabCollocTestaRowChangeEvent)
    Public Delegate Sub P_TabCollocamentoRowChangeEventHandler(ByVal sender As Object, ByVal e As P_TabCollocamentoRowChangeEvent)
    Public Delegate Sub G_AnaErogRowChangeEventHandler(ByVal sender As Object, ByVal e As G_AnaErogRowChangeEvent)
    Public Delegate Sub Z_AnaDPRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_AnaDPRowChangeEvent)
    Public Delegate Sub FilialiRowChangeEventHandler(ByVal sender As Object, ByVal e As FilialiRowChangeEvent)
    Public Delegate Sub PeriodiRowChangeEventHandler(ByVal sender As Object, ByVal e As PeriodiRowChangeEvent)

    Partial Public Class A_UtentiDataTable

        ''' <summary>
        ''' TableName is set before InitClass runs. BeginInit and EndInit wrap the column setup, so
        ''' the table finishes its initialization once, after InitClass has run.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "A_Utenti"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' The row at position index is cast to A_UtentiRow. An index outside 0 to Rows.Count - 1
        ''' throws from Rows, and the cast fails for a row that is not an A_UtentiRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As A_UtentiRow
            Get
                Return CType(Me.Rows(index), A_UtentiRow)
            End Get
        End Property

        ''' <summary>
        ''' A handler attached to either event gets the sender and an A_UtentiRowChangeEvent.
        ''' </summary>
        Public Event A_UtentiRowChanging As A_UtentiRowChangeEventHandler

        Public Event A_UtentiRowChanged As A_UtentiRowChangeEventHandler

        ''' <summary>
        ''' Each column property just returns its field, so it is only as current as the column set
        ''' up during initialization.
        ''' </summary>
        Public ReadOnly Property IdUtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdUtente
            End Get
        End Property

        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property

        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassword
            End Get
        End Property

        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property

        Public ReadOnly Property LivelloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLivello
            End Get
        End Property

        Public ReadOnly Property DataPWDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataPWD
            End Get
        End Property

        Public ReadOnly Property InibitoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInibito
            End Get
        End Property

        Public ReadOnly Property DBLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBLavoro
            End Get
        End Property

        Public ReadOnly Property ErogAbilitatiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErogAbilitati
            End Get
        End Property

        Public ReadOnly Property PercAbilitatiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercAbilitati
            End Get
        End Property

        ''' <summary>
        ''' GetDataByIDUtente does not select email, so rows it fills leave this column without a
        ''' value from the database.
        ''' </summary>
        Public ReadOnly Property emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemail
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Row and action are stored once in the constructor and only exposed read-only, so a handler
    ''' cannot change what it was told.
    ''' </summary>
    Public Class FilialiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As FilialiRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' No check is made here, so a Nothing row is stored and returned by Row as it is.
        ''' </summary>
        Public Sub New(ByVal row As FilialiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FilialiRow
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

    ''' <summary>
    ''' Same shape as FilialiRowChangeEvent, but for rows of the Periodi table.
    ''' </summary>
    Public Class PeriodiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PeriodiRow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As PeriodiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As PeriodiRow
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
