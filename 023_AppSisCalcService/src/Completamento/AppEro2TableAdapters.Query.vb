' The commands and queries of the AppEro2 TableAdapters that the program calls and that no designer piece holds,
' written from the calls and the SQL of the program.
Option Strict Off
Option Explicit On

Namespace AppEro2TableAdapters

    Partial Public Class Z_TabPersonaliExTableAdapter

        ''' <summary>
        ''' Builds the data adapter for this table. It has no Select, Insert, Update or Delete
        ''' command of its own here: each query method below puts one of the commands from the
        ''' command collection into SelectCommand before it calls Fill.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' A Fill with no table name gives the first result set the source name "Table". This
            ' mapping ties that result set to the Z_TabPersonaliEx DataTable, so rows from the
            ' queries below land in the typed table's columns.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_TabPersonaliEx"
            ' Each source column maps to the DataTable column of the same name. The queries use
            ' SELECT *, so the database column names must keep matching these names for values to
            ' reach the typed columns.
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("IDTab", "IDTab")
            tableMapping.ColumnMappings.Add("Riga", "Riga")
            tableMapping.ColumnMappings.Add("Tito", "Tito")
            tableMapping.ColumnMappings.Add("Descri", "Descri")
            tableMapping.ColumnMappings.Add("DP", "DP")
            tableMapping.ColumnMappings.Add("Conto", "Conto")
            tableMapping.ColumnMappings.Add("DaAv", "DaAv")
            tableMapping.ColumnMappings.Add("Tipo", "Tipo")
            tableMapping.ColumnMappings.Add("Preferito", "Preferito")
            tableMapping.ColumnMappings.Add("Ordine", "Ordine")
            ' The mapping takes effect only once it is in the adapter's TableMappings. Built but
            ' not added, it would leave Fill using the result set's own names with no link to the
            ' typed table.
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        ''' <summary>
        ''' Builds the fixed set of SQL commands that the query methods pick by index. Methods reach
        ''' a command by its index, so reordering these slots silently changes which SQL a method
        ''' runs.
        ''' </summary>
        Private Sub InitCommandCollection()
            ' The VB bound 5 declares six slots, indexes 0 to 5, and each is filled below. A new
            ' query needs a higher bound as well as its own slot.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(5) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            ' The connection is read now and stored in each command. All commands share that one
            ' connection object, and GetMin and GetMax open and close it through the command.
            Me._commandCollection(0).Connection = Me.Connection
            ' Slot 0 returns the whole table without a filter. None of the query methods in this
            ' file use it.
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_TabPersonaliEx"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' DISTINCT and ORDER BY give each IDTab of one CodErogante once, in ascending order.
            ' For stored IDTab values 3, 1, 3 the result is 1 then 3.
            Me._commandCollection(1).CommandText = "SELECT DISTINCT IDTab FROM Z_TabPersonaliEx WHERE CodErogante = @CodErogante ORDER BY IDTab"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' Declares @CodErogante as an Int input, with size, precision and scale 0, no source
            ' column and no starting value. The query methods put the value in before each run.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Over no matching rows MIN still returns one row holding NULL, so ExecuteScalar hands
            ' back DBNull.Value rather than Nothing when the CodErogante has no rows.
            Me._commandCollection(2).CommandText = "SELECT MIN(IDTab) FROM Z_TabPersonaliEx WHERE CodErogante = @CodErogante"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT MAX(IDTab) FROM Z_TabPersonaliEx WHERE CodErogante = @CodErogante"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            ' Sorting by IDTab and then Riga groups each IDTab's rows together in Riga order. Rows
            ' (IDTab 2, Riga 5), (1, 9) and (2, 1) come back as (1, 9), (2, 1), (2, 5).
            Me._commandCollection(4).CommandText = "SELECT * FROM Z_TabPersonaliEx WHERE CodErogante = @CodErogante ORDER BY IDTab, Riga"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            ' Narrows the sort of slot 4 to the rows of a single IDTab, ordered by Riga.
            Me._commandCollection(5).CommandText = "SELECT * FROM Z_TabPersonaliEx WHERE CodErogante = @CodErogante AND IDTab = @IDTab ORDER BY Riga"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            ' The two parameters are added in this order, and GetDataByCodE_IDtab sets them by
            ' position. Index 0 is @CodErogante and index 1 is @IDTab, so swapping these two lines
            ' swaps the values.
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IDTab", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Returns the distinct IDTab values of one CodErogante as rows of a new typed table. The
        ''' query selects only IDTab, so the other columns of each row are not filled by it.
        ''' </summary>
        Public Overridable Overloads Function GetIDtabByCodE_Dist(ByVal CodErogante As Integer) As AppEro2.Z_TabPersonaliExDataTable
            ' SelectCommand is adapter state shared by every query method. It stays on command 1
            ' after this call until another method replaces it.
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' The value stays on the shared command object and is overwritten by the next call.
            ' Two threads using one adapter at once can therefore mix their parameters.
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro2.Z_TabPersonaliExDataTable = New AppEro2.Z_TabPersonaliExDataTable()
            ' Fill runs SelectCommand through the table mapping into the new, empty table. On a
            ' closed connection, DbDataAdapter opens it for the fill and closes it again
            ' afterwards.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Returns the lowest IDTab for one CodErogante as an Object. For stored IDTab values 2, 5
        ''' and 9 it yields 2. With no matching rows it yields DBNull.Value, which callers must test
        ''' before converting.
        ''' </summary>
        Public Overridable Overloads Function GetMin(ByVal CodErogante As Integer) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CodErogante, Integer)
            ' Remembers the state before the call so the Finally block closes only a connection
            ' that this method opened itself. A connection the caller already had open stays open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' ConnectionState is a flags value, so the And tests the Open bit by itself and
            ' ignores any other bits set alongside it.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Object
            Try
                ' ExecuteScalar returns the first column of the first row: the single aggregate
                ' value of the MIN query.
                returnValue = command.ExecuteScalar()
            Finally
                ' Runs even when ExecuteScalar throws, so a connection opened at the top is not
                ' left open after a failed query.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function

        ''' <summary>
        ''' Same pattern as GetMin with the MAX query of slot 3. For IDTab values 2, 5 and 9 it
        ''' yields 9, and with no rows for the CodErogante it yields DBNull.Value.
        ''' </summary>
        Public Overridable Overloads Function GetMax(ByVal CodErogante As Integer) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            command.Parameters(0).Value = CType(CodErogante, Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Object
            Try
                returnValue = command.ExecuteScalar()
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function

        ''' <summary>
        ''' Loads every row of one CodErogante into a new typed table, sorted by IDTab and then
        ''' Riga. It also leaves SelectCommand pointing at slot 4.
        ''' </summary>
        Public Overridable Overloads Function GetDataByCodE(ByVal CodErogante As Integer) As AppEro2.Z_TabPersonaliExDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro2.Z_TabPersonaliExDataTable = New AppEro2.Z_TabPersonaliExDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Loads the rows of one CodErogante and one IDTab, sorted by Riga. An IDTab taken from
        ''' GetIDtabByCodE_Dist, GetMin or GetMax for the same CodErogante selects one existing
        ''' group of rows.
        ''' </summary>
        Public Overridable Overloads Function GetDataByCodE_IDtab(ByVal CodErogante As Integer, ByVal IDTab As Integer) As AppEro2.Z_TabPersonaliExDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(IDTab, Integer)
            Dim dataTable As AppEro2.Z_TabPersonaliExDataTable = New AppEro2.Z_TabPersonaliExDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_TabINAILTableAdapter

        ''' <summary>
        ''' Builds the adapter that maps query results into the Z_TabINAIL DataTable. As in the
        ''' adapter above, no insert, update or delete commands are set up here.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' Links the default "Table" result set of a Fill to the Z_TabINAIL DataTable so that
            ' its columns line up with the typed ones.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_TabINAIL"
            ' There are 106 same-name mappings: CodErogante and Codice, DT00 and DT01, ND00
            ' through ND70, AL00 through AL15, and TX03 through TX17. Since the query is SELECT *,
            ' a database column renamed away from these names no longer reaches its typed column.
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("Codice", "Codice")
            tableMapping.ColumnMappings.Add("DT00", "DT00")
            tableMapping.ColumnMappings.Add("DT01", "DT01")
            tableMapping.ColumnMappings.Add("ND00", "ND00")
            tableMapping.ColumnMappings.Add("ND01", "ND01")
            tableMapping.ColumnMappings.Add("ND02", "ND02")
            tableMapping.ColumnMappings.Add("ND03", "ND03")
            tableMapping.ColumnMappings.Add("ND04", "ND04")
            tableMapping.ColumnMappings.Add("ND05", "ND05")
            tableMapping.ColumnMappings.Add("ND06", "ND06")
            tableMapping.ColumnMappings.Add("ND07", "ND07")
            tableMapping.ColumnMappings.Add("ND08", "ND08")
            tableMapping.ColumnMappings.Add("ND09", "ND09")
            tableMapping.ColumnMappings.Add("ND10", "ND10")
            tableMapping.ColumnMappings.Add("ND11", "ND11")
            tableMapping.ColumnMappings.Add("ND12", "ND12")
            tableMapping.ColumnMappings.Add("ND13", "ND13")
            tableMapping.ColumnMappings.Add("ND14", "ND14")
            tableMapping.ColumnMappings.Add("ND15", "ND15")
            tableMapping.ColumnMappings.Add("ND16", "ND16")
            tableMapping.ColumnMappings.Add("ND17", "ND17")
            tableMapping.ColumnMappings.Add("ND18", "ND18")
            tableMapping.ColumnMappings.Add("ND19", "ND19")
            tableMapping.ColumnMappings.Add("ND20", "ND20")
            tableMapping.ColumnMappings.Add("ND21", "ND21")
            tableMapping.ColumnMappings.Add("ND22", "ND22")
            tableMapping.ColumnMappings.Add("ND23", "ND23")
            tableMapping.ColumnMappings.Add("ND24", "ND24")
            tableMapping.ColumnMappings.Add("ND25", "ND25")
            tableMapping.ColumnMappings.Add("ND26", "ND26")
            tableMapping.ColumnMappings.Add("ND27", "ND27")
            tableMapping.ColumnMappings.Add("ND28", "ND28")
            tableMapping.ColumnMappings.Add("ND29", "ND29")
            tableMapping.ColumnMappings.Add("ND30", "ND30")
            tableMapping.ColumnMappings.Add("ND31", "ND31")
            tableMapping.ColumnMappings.Add("ND32", "ND32")
            tableMapping.ColumnMappings.Add("ND33", "ND33")
            tableMapping.ColumnMappings.Add("ND34", "ND34")
            tableMapping.ColumnMappings.Add("ND35", "ND35")
            tableMapping.ColumnMappings.Add("ND36", "ND36")
            tableMapping.ColumnMappings.Add("ND37", "ND37")
            tableMapping.ColumnMappings.Add("ND38", "ND38")
            tableMapping.ColumnMappings.Add("ND39", "ND39")
            tableMapping.ColumnMappings.Add("ND40", "ND40")
            tableMapping.ColumnMappings.Add("ND41", "ND41")
            tableMapping.ColumnMappings.Add("ND42", "ND42")
            tableMapping.ColumnMappings.Add("ND43", "ND43")
            tableMapping.ColumnMappings.Add("ND44", "ND44")
            tableMapping.ColumnMappings.Add("ND45", "ND45")
            tableMapping.ColumnMappings.Add("ND46", "ND46")
            tableMapping.ColumnMappings.Add("ND47", "ND47")
            tableMapping.ColumnMappings.Add("ND48", "ND48")
            tableMapping.ColumnMappings.Add("ND49", "ND49")
            tableMapping.ColumnMappings.Add("ND50", "ND50")
            tableMapping.ColumnMappings.Add("ND51", "ND51")
            tableMapping.ColumnMappings.Add("ND52", "ND52")
            tableMapping.ColumnMappings.Add("ND53", "ND53")
            tableMapping.ColumnMappings.Add("ND54", "ND54")
            tableMapping.ColumnMappings.Add("ND55", "ND55")
            tableMapping.ColumnMappings.Add("ND56", "ND56")
            tableMapping.ColumnMappings.Add("ND57", "ND57")
            tableMapping.ColumnMappings.Add("ND58", "ND58")
            tableMapping.ColumnMappings.Add("ND59", "ND59")
            tableMapping.ColumnMappings.Add("ND60", "ND60")
            tableMapping.ColumnMappings.Add("ND61", "ND61")
            tableMapping.ColumnMappings.Add("ND62", "ND62")
            tableMapping.ColumnMappings.Add("ND63", "ND63")
            tableMapping.ColumnMappings.Add("ND64", "ND64")
            tableMapping.ColumnMappings.Add("ND65", "ND65")
            tableMapping.ColumnMappings.Add("ND66", "ND66")
            tableMapping.ColumnMappings.Add("ND67", "ND67")
            tableMapping.ColumnMappings.Add("ND68", "ND68")
            tableMapping.ColumnMappings.Add("ND69", "ND69")
            tableMapping.ColumnMappings.Add("ND70", "ND70")
            tableMapping.ColumnMappings.Add("AL00", "AL00")
            tableMapping.ColumnMappings.Add("AL01", "AL01")
            tableMapping.ColumnMappings.Add("AL02", "AL02")
            tableMapping.ColumnMappings.Add("AL03", "AL03")
            tableMapping.ColumnMappings.Add("AL04", "AL04")
            tableMapping.ColumnMappings.Add("AL05", "AL05")
            tableMapping.ColumnMappings.Add("AL06", "AL06")
            tableMapping.ColumnMappings.Add("AL07", "AL07")
            tableMapping.ColumnMappings.Add("AL08", "AL08")
            tableMapping.ColumnMappings.Add("AL09", "AL09")
            tableMapping.ColumnMappings.Add("AL10", "AL10")
            tableMapping.ColumnMappings.Add("AL11", "AL11")
            tableMapping.ColumnMappings.Add("AL12", "AL12")
            tableMapping.ColumnMappings.Add("AL13", "AL13")
            tableMapping.ColumnMappings.Add("AL14", "AL14")
            tableMapping.ColumnMappings.Add("AL15", "AL15")
            tableMapping.ColumnMappings.Add("TX03", "TX03")
            tableMapping.ColumnMappings.Add("TX04", "TX04")
            tableMapping.ColumnMappings.Add("TX05", "TX05")
            tableMapping.ColumnMappings.Add("TX06", "TX06")
            tableMapping.ColumnMappings.Add("TX07", "TX07")
            tableMapping.ColumnMappings.Add("TX08", "TX08")
            tableMapping.ColumnMappings.Add("TX09", "TX09")
            tableMapping.ColumnMappings.Add("TX10", "TX10")
            tableMapping.ColumnMappings.Add("TX11", "TX11")
            tableMapping.ColumnMappings.Add("TX12", "TX12")
            tableMapping.ColumnMappings.Add("TX13", "TX13")
            tableMapping.ColumnMappings.Add("TX14", "TX14")
            tableMapping.ColumnMappings.Add("TX15", "TX15")
            tableMapping.ColumnMappings.Add("TX16", "TX16")
            tableMapping.ColumnMappings.Add("TX17", "TX17")
            ' The mapping has to be added to the adapter for the long column list above to take
            ' effect on Fill.
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' A bound of 0 declares a single slot. This adapter has only the one query below.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Without a WHERE clause the query returns the rows of every CodErogante, so picking
            ' the rows of one CodErogante has to happen after the rows are loaded.
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_TabINAIL"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
    End Class

End Namespace
