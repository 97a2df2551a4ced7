' The commands and queries of the AppGen TableAdapters that the program calls and that no designer piece holds,
' written from the calls and the SQL of the program.
Option Strict Off
Option Explicit On

Namespace AppGenTableAdapters

    Partial Public Class CO_RegioniTableAdapter

        ''' <summary>
        ''' Builds the adapter with only a table mapping and no commands of its own; GetData
        ''' installs command 0 as the select command on each call. This runs once per instance, on
        ''' the first read of Adapter, so the mapping is added only once.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' Fill gives the result set it reads the source name Table, so this mapping's column
            ' entries are the ones applied when GetData fills a CO_Regioni table.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "CO_Regioni"
            ' Every entry maps a column to the same name; these names have to match the columns
            ' that SELECT * returns for the values to land in the typed columns of the same name.
            tableMapping.ColumnMappings.Add("IDReg", "IDReg")
            tableMapping.ColumnMappings.Add("DERE", "DERE")
            tableMapping.ColumnMappings.Add("CORE", "CORE")
            tableMapping.ColumnMappings.Add("IMAC", "IMAC")
            tableMapping.ColumnMappings.Add("IMAP", "IMAP")
            tableMapping.ColumnMappings.Add("ALAG", "ALAG")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        ''' <summary>
        ''' Each command takes its connection from Connection, so building the first one may create
        ''' the connection from settings, and all three then share that single object; opening and
        ''' closing it is left to the methods that run them.
        ''' </summary>
        Private Sub InitCommandCollection()
            ' The 2 is the upper index, not a count, so the array has three slots, 0 to 2, which
            ' are exactly the indexes GetData, MinIDreg and MaxIDreg read.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Command 0 returns every column of CO_Regioni; the table mapping built in InitAdapter
            ' ties the returned names to the typed table when GetData fills it.
            Me._commandCollection(0).CommandText = "SELECT * FROM CO_Regioni"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' MIN over an empty table, or one whose IDReg values are all NULL, still returns one
            ' row holding NULL, which ExecuteScalar hands back as DBNull.Value rather than
            ' Nothing.
            Me._commandCollection(1).CommandText = "SELECT MIN(IDReg) FROM CO_Regioni"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' MAX follows the same rule; with IDReg values 3, 7 and 12, command 1 returns 3 and
            ' this one returns 12.
            Me._commandCollection(2).CommandText = "SELECT MAX(IDReg) FROM CO_Regioni"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' The select command is installed on every call because Adapter.SelectCommand is a single
        ''' slot that any method may reassign. A new table is created per call, so rows never pile
        ''' up across calls and ClearBeforeFill plays no part; Fill opens a closed connection itself
        ''' and closes it again when done.
        ''' </summary>
        Public Overridable Overloads Function GetData() As AppGen.CO_RegioniDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As AppGen.CO_RegioniDataTable = New AppGen.CO_RegioniDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Returns Object because the result is either the smallest IDReg, boxed, or DBNull.Value
        ''' when no value exists; callers must test for DBNull before converting it.
        ''' </summary>
        Public Overridable Overloads Function MinIDreg() As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            ' The state is captured before any open so the Finally block can restore it: if the
            ' caller left the connection Open, nothing is opened or closed here; if it was Closed,
            ' it is opened here and closed again after the query.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' ConnectionState is a flags enumeration, so the Open bit is masked instead of
            ' comparing the whole value; Open is called before the Try, so a failure to connect
            ' throws without reaching the Finally block.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Object
            Try
                ' ExecuteScalar takes the first column of the first row and ignores any other
                ' columns or rows.
                returnValue = command.ExecuteScalar()
            Finally
                ' Runs whether the query succeeds or throws, and closes only when the connection
                ' was Closed on entry, so an exception in the query does not leave open a
                ' connection this method opened.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function

        ''' <summary>
        ''' Mirror of MinIDreg on command 2: it returns the largest IDReg or DBNull.Value, and
        ''' follows the same open-and-restore rule for the connection.
        ''' </summary>
        Public Overridable Overloads Function MaxIDreg() As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Object
            Try
                returnValue = command.ExecuteScalar()
            Finally
                ' As in MinIDreg, a connection the caller already had open stays open after this
                ' returns.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function
    End Class

    Partial Public Class MaxVersioneAliquoteTableAdapter

        ''' <summary>
        ''' Maps the single column M of the MaxVersioneAliquote table; ScalarQuery runs its command
        ''' through ExecuteScalar and never goes through this mapping.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "MaxVersioneAliquote"
            tableMapping.ColumnMappings.Add("M", "M")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Upper index 1 gives two commands, at indexes 0 and 1; ScalarQuery reads index 1.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Command 0 selects every column of MaxVersioneAliquote, the shape the mapping built
            ' in InitAdapter describes.
            Me._commandCollection(0).CommandText = "SELECT * FROM MaxVersioneAliquote"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' This scalar reads CO_Comuni, not MaxVersioneAliquote; the alias M only names the
            ' result column. MAX skips NULL values, so Versione values 2, NULL and 5 give 5, and a
            ' table with no non-NULL Versione gives NULL.
            Me._commandCollection(1).CommandText = "SELECT MAX(Versione) AS M FROM CO_Comuni"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Returns the boxed maximum or DBNull.Value; the connection is opened only if it is not
        ''' already open and is closed afterwards only if it was Closed on entry, as in the
        ''' CO_Regioni scalars.
        ''' </summary>
        Public Overridable Overloads Function ScalarQuery() As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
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
    End Class

    Partial Public Class W_OrdinamentiTableAdapter

        ''' <summary>
        ''' Maps the six W_Ordinamenti columns to themselves for the fills done by GetDataASCorder
        ''' and GetDataDESCorder; InsertQuery never uses the adapter.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "W_Ordinamenti"
            tableMapping.ColumnMappings.Add("IdUtente", "IdUtente")
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("Liv1", "Liv1")
            tableMapping.ColumnMappings.Add("Liv2", "Liv2")
            tableMapping.ColumnMappings.Add("Liv3", "Liv3")
            tableMapping.ColumnMappings.Add("Dipe", "Dipe")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Upper index 3 gives four commands: 0 selects the whole table, 1 is the insert behind
            ' InsertQuery, and 2 and 3 are the per-user selects in ascending and descending order.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM W_Ordinamenti"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' The six placeholders appear in the same order as the parameters added below, and
            ' InsertQuery fills them by index, so adding, removing or reordering a parameter here
            ' sends InsertQuery's values into the wrong columns or fails on a missing index.
            Me._commandCollection(1).CommandText = "INSERT INTO W_Ordinamenti (IdUtente, CodDipendente, Liv1, Liv2, Liv3, Dipe) VALUES (@IdUtente, @CodDipendente, @Liv1, @Liv2, @Liv3, @Dipe)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' A size of 0 on an input parameter lets SqlClient size it from the value given at run
            ' time, so no length limit is applied here; the source column, row version and
            ' null-mapping arguments only matter when a data adapter updates rows from a
            ' DataTable.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IdUtente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            ' The four string parameters are NVarChar; InsertQuery turns a Nothing argument into
            ' DBNull.Value but sends an empty string unchanged, so those two cases store different
            ' values.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Liv1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Liv2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Liv3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Dipe", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Each per-user select owns its own @IdUtente parameter at index 0, which the fill
            ' methods set after installing the command. SQL Server sorts NULL before every other
            ' value in ascending order, so rows whose Liv1 is B, A and NULL come back as NULL, A,
            ' B, with ties on Liv1 ordered by Liv2 and then Liv3.
            Me._commandCollection(2).CommandText = "SELECT * FROM W_Ordinamenti WHERE IdUtente = @IdUtente ORDER BY Liv1, Liv2, Liv3"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IdUtente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' Same filter with all three keys descending; the rows of the example above come back
            ' as B, A, NULL, and ties are broken by Liv2 and then Liv3, also descending.
            Me._commandCollection(3).CommandText = "SELECT * FROM W_Ordinamenti WHERE IdUtente = @IdUtente ORDER BY Liv1 DESC, Liv2 DESC, Liv3 DESC"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IdUtente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Runs the insert directly, without the adapter or any DataTable, and returns the count
        ''' ExecuteNonQuery reports; the caller gets no generated key or row back.
        ''' </summary>
        Public Overridable Overloads Function InsertQuery(ByVal IdUtente As Integer, ByVal CodDipendente As Integer, ByVal Liv1 As String, ByVal Liv2 As String, ByVal Liv3 As String, ByVal Dipe As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            ' Values go by position onto the command object held in the collection and stay there
            ' until the next call overwrites them; the two Integer arguments cannot be Nothing, so
            ' unlike the strings they need no DBNull branch.
            command.Parameters(0).Value = CType(IdUtente, Integer)
            command.Parameters(1).Value = CType(CodDipendente, Integer)
            ' Only Nothing becomes NULL; a zero-length string is stored as an empty string, not as
            ' NULL.
            command.Parameters(2).Value = If(Liv1 Is Nothing, CType(Global.System.DBNull.Value, Object), CType(Liv1, Object))
            command.Parameters(3).Value = If(Liv2 Is Nothing, CType(Global.System.DBNull.Value, Object), CType(Liv2, Object))
            command.Parameters(4).Value = If(Liv3 Is Nothing, CType(Global.System.DBNull.Value, Object), CType(Liv3, Object))
            command.Parameters(5).Value = If(Dipe Is Nothing, CType(Global.System.DBNull.Value, Object), CType(Dipe, Object))
            ' Same connection rule as the scalars: open only when not already open, and close in
            ' the Finally only when it was Closed on entry.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Integer
            Try
                ' For this single-row INSERT the count is normally 1; a failing insert, such as
                ' one that breaks a constraint, throws a SqlException instead of returning 0, and
                ' the Finally still restores the connection state.
                returnValue = command.ExecuteNonQuery()
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function

        Public Overridable Overloads Function GetDataASCorder(ByVal IdUtente As Integer) As AppGen.W_OrdinamentiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(IdUtente, Integer)
            ' A fresh table per call, so rows never carry over between calls; an IdUtente with no
            ' rows gives an empty table, not Nothing.
            Dim dataTable As AppGen.W_OrdinamentiDataTable = New AppGen.W_OrdinamentiDataTable()
            ' Fill adds rows in the order the reader returns them, so the table's row order is the
            ' ORDER BY of command 2.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Identical to GetDataASCorder except that it installs command 3, so for the same IdUtente
        ''' it returns the same rows in reverse key order.
        ''' </summary>
        Public Overridable Overloads Function GetDataDESCorder(ByVal IdUtente As Integer) As AppGen.W_OrdinamentiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            ' Same ordering constraint as in GetDataASCorder: install command 3 first, then set
            ' its parameter through the adapter.
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(IdUtente, Integer)
            Dim dataTable As AppGen.W_OrdinamentiDataTable = New AppGen.W_OrdinamentiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class A_GlobSetupTableAdapter

        ''' <summary>
        ''' Only the table mapping is built here; UpdateN5 and Update_o1_st30 run their commands
        ''' straight from CommandCollection and never go through the adapter.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' As in the other adapters, the result set Fill reads carries the source name Table,
            ' and every entry below maps a column to the same name.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "A_GlobSetup"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("t1", "t1")
            tableMapping.ColumnMappings.Add("t2", "t2")
            tableMapping.ColumnMappings.Add("t3", "t3")
            tableMapping.ColumnMappings.Add("t4", "t4")
            tableMapping.ColumnMappings.Add("t5", "t5")
            tableMapping.ColumnMappings.Add("t6", "t6")
            tableMapping.ColumnMappings.Add("t7", "t7")
            tableMapping.ColumnMappings.Add("t8", "t8")
            tableMapping.ColumnMappings.Add("t9", "t9")
            tableMapping.ColumnMappings.Add("t10", "t10")
            tableMapping.ColumnMappings.Add("t11", "t11")
            tableMapping.ColumnMappings.Add("t12", "t12")
            tableMapping.ColumnMappings.Add("t13", "t13")
            tableMapping.ColumnMappings.Add("t14", "t14")
            tableMapping.ColumnMappings.Add("t15", "t15")
            tableMapping.ColumnMappings.Add("o1", "o1")
            tableMapping.ColumnMappings.Add("o2", "o2")
            tableMapping.ColumnMappings.Add("o3", "o3")
            tableMapping.ColumnMappings.Add("o4", "o4")
            tableMapping.ColumnMappings.Add("o5", "o5")
            tableMapping.ColumnMappings.Add("o6", "o6")
            tableMapping.ColumnMappings.Add("o7", "o7")
            tableMapping.ColumnMappings.Add("o8", "o8")
            tableMapping.ColumnMappings.Add("o9", "o9")
            tableMapping.ColumnMappings.Add("o10", "o10")
            tableMapping.ColumnMappings.Add("n1", "n1")
            tableMapping.ColumnMappings.Add("n2", "n2")
            tableMapping.ColumnMappings.Add("n3", "n3")
            tableMapping.ColumnMappings.Add("n4", "n4")
            tableMapping.ColumnMappings.Add("n5", "n5")
            tableMapping.ColumnMappings.Add("n6", "n6")
            tableMapping.ColumnMappings.Add("n7", "n7")
            tableMapping.ColumnMappings.Add("n8", "n8")
            tableMapping.ColumnMappings.Add("n9", "n9")
            tableMapping.ColumnMappings.Add("n10", "n10")
            tableMapping.ColumnMappings.Add("d1", "d1")
            tableMapping.ColumnMappings.Add("d2", "d2")
            tableMapping.ColumnMappings.Add("d3", "d3")
            tableMapping.ColumnMappings.Add("d4", "d4")
            tableMapping.ColumnMappings.Add("d5", "d5")
            tableMapping.ColumnMappings.Add("m1", "m1")
            tableMapping.ColumnMappings.Add("m2", "m2")
            tableMapping.ColumnMappings.Add("m3", "m3")
            tableMapping.ColumnMappings.Add("L1", "L1")
            tableMapping.ColumnMappings.Add("L2", "L2")
            tableMapping.ColumnMappings.Add("sn1", "sn1")
            tableMapping.ColumnMappings.Add("sn2", "sn2")
            tableMapping.ColumnMappings.Add("sn3", "sn3")
            tableMapping.ColumnMappings.Add("sn4", "sn4")
            tableMapping.ColumnMappings.Add("sn5", "sn5")
            tableMapping.ColumnMappings.Add("st1", "st1")
            tableMapping.ColumnMappings.Add("st2", "st2")
            tableMapping.ColumnMappings.Add("st3", "st3")
            tableMapping.ColumnMappings.Add("st4", "st4")
            tableMapping.ColumnMappings.Add("st5", "st5")
            tableMapping.ColumnMappings.Add("st6", "st6")
            tableMapping.ColumnMappings.Add("st7", "st7")
            tableMapping.ColumnMappings.Add("st8", "st8")
            tableMapping.ColumnMappings.Add("st9", "st9")
            tableMapping.ColumnMappings.Add("st10", "st10")
            tableMapping.ColumnMappings.Add("st11", "st11")
            tableMapping.ColumnMappings.Add("st12", "st12")
            tableMapping.ColumnMappings.Add("st13", "st13")
            tableMapping.ColumnMappings.Add("st14", "st14")
            tableMapping.ColumnMappings.Add("st15", "st15")
            tableMapping.ColumnMappings.Add("st16", "st16")
            tableMapping.ColumnMappings.Add("st17", "st17")
            tableMapping.ColumnMappings.Add("st18", "st18")
            tableMapping.ColumnMappings.Add("st19", "st19")
            tableMapping.ColumnMappings.Add("st20", "st20")
            tableMapping.ColumnMappings.Add("st21", "st21")
            tableMapping.ColumnMappings.Add("st22", "st22")
            tableMapping.ColumnMappings.Add("st23", "st23")
            tableMapping.ColumnMappings.Add("st24", "st24")
            tableMapping.ColumnMappings.Add("st25", "st25")
            tableMapping.ColumnMappings.Add("st26", "st26")
            tableMapping.ColumnMappings.Add("st27", "st27")
            tableMapping.ColumnMappings.Add("st28", "st28")
            tableMapping.ColumnMappings.Add("st29", "st29")
            ' EM01 to EM12 use two-digit numbering, while other groups in this list, such as t1 to
            ' t15, do not; the padding is part of the name, so EM1 would not match EM01.
            tableMapping.ColumnMappings.Add("EM01", "EM01")
            tableMapping.ColumnMappings.Add("EM02", "EM02")
            tableMapping.ColumnMappings.Add("EM03", "EM03")
            tableMapping.ColumnMappings.Add("EM04", "EM04")
            tableMapping.ColumnMappings.Add("EM05", "EM05")
            tableMapping.ColumnMappings.Add("EM06", "EM06")
            tableMapping.ColumnMappings.Add("EM07", "EM07")
            tableMapping.ColumnMappings.Add("EM08", "EM08")
            tableMapping.ColumnMappings.Add("EM09", "EM09")
            tableMapping.ColumnMappings.Add("EM10", "EM10")
            tableMapping.ColumnMappings.Add("EM11", "EM11")
            tableMapping.ColumnMappings.Add("EM12", "EM12")
            tableMapping.ColumnMappings.Add("e1", "e1")
            tableMapping.ColumnMappings.Add("e2", "e2")
            tableMapping.ColumnMappings.Add("e3", "e3")
            tableMapping.ColumnMappings.Add("e4", "e4")
            tableMapping.ColumnMappings.Add("e5", "e5")
            tableMapping.ColumnMappings.Add("e6", "e6")
            tableMapping.ColumnMappings.Add("e7", "e7")
            tableMapping.ColumnMappings.Add("e8", "e8")
            tableMapping.ColumnMappings.Add("e9", "e9")
            tableMapping.ColumnMappings.Add("e10", "e10")
            tableMapping.ColumnMappings.Add("st30", "st30")
            ' Lookup is by column name, so where an entry sits in this list, Logo included, has no
            ' effect on which typed column receives it.
            tableMapping.ColumnMappings.Add("Logo", "Logo")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        ''' <summary>
        ''' Sets parameters by index, so it relies on command 1 holding n5 at index 0 and ID at
        ''' index 1; with the order reversed the values would reach the wrong placeholders, and with
        ''' fewer parameters the index would be out of range.
        ''' </summary>
        Public Overridable Overloads Function UpdateN5(ByVal n5 As Integer, ByVal ID As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(n5, Integer)
            command.Parameters(1).Value = CType(ID, Integer)
            ' The connection is opened here only when it is not already open, and the Finally
            ' below closes it only when it was Closed on entry.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Integer
            Try
                ' Returns the rows the statement affected; a count of 0 comes back without any
                ' exception, so a caller that needs a row changed has to check the count itself.
                returnValue = command.ExecuteNonQuery()
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function

        ''' <summary>
        ''' Passes only ID, to parameter index 0 of command 2; any value the statement writes
        ''' besides that must come from its own SQL text, since the method supplies none.
        ''' </summary>
        Public Overridable Overloads Function Update_o1_st30(ByVal ID As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(ID, Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Integer
            Try
                ' Errors from the statement propagate to the caller after the Finally has restored
                ' the connection state.
                returnValue = command.ExecuteNonQuery()
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function
    End Class

    Partial Public Class W_TmpStampaTableAdapter

        ''' <summary>
        ''' Builds the adapter with a table mapping for the typed W_TmpStampa table; as elsewhere in
        ''' this file, each entry maps a column to the same name, and the mapping is added once, on
        ''' the first read of Adapter.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "W_TmpStampa"
            ' The fixed columns come first; since lookup is by name, their place in the list does
            ' not affect where their values land.
            tableMapping.ColumnMappings.Add("IDUtente", "IDUtente")
            tableMapping.ColumnMappings.Add("IDRiga", "IDRiga")
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("Pagina", "Pagina")
            tableMapping.ColumnMappings.Add("Modello", "Modello")
            tableMapping.ColumnMappings.Add("Quadro", "Quadro")
            tableMapping.ColumnMappings.Add("Livello1", "Livello1")
            tableMapping.ColumnMappings.Add("Livello2", "Livello2")
            tableMapping.ColumnMappings.Add("Livello3", "Livello3")
            tableMapping.ColumnMappings.Add("TipoOrdinamento", "TipoOrdinamento")
            tableMapping.ColumnMappings.Add("Ordinamento", "Ordinamento")
            ' TMP001 to TMP200 are zero-padded to three digits, so the padded form is the name a
            ' returned column must carry; TMP1 would not match TMP001.
            tableMapping.ColumnMappings.Add("TMP001", "TMP001")
            tableMapping.ColumnMappings.Add("TMP002", "TMP002")
            tableMapping.ColumnMappings.Add("TMP003", "TMP003")
            tableMapping.ColumnMappings.Add("TMP004", "TMP004")
            tableMapping.ColumnMappings.Add("TMP005", "TMP005")
            tableMapping.ColumnMappings.Add("TMP006", "TMP006")
            tableMapping.ColumnMappings.Add("TMP007", "TMP007")
            tableMapping.ColumnMappings.Add("TMP008", "TMP008")
            tableMapping.ColumnMappings.Add("TMP009", "TMP009")
            tableMapping.ColumnMappings.Add("TMP010", "TMP010")
            tableMapping.ColumnMappings.Add("TMP011", "TMP011")
            tableMapping.ColumnMappings.Add("TMP012", "TMP012")
            tableMapping.ColumnMappings.Add("TMP013", "TMP013")
            tableMapping.ColumnMappings.Add("TMP014", "TMP014")
            tableMapping.ColumnMappings.Add("TMP015", "TMP015")
            tableMapping.ColumnMappings.Add("TMP016", "TMP016")
            tableMapping.ColumnMappings.Add("TMP017", "TMP017")
            tableMapping.ColumnMappings.Add("TMP018", "TMP018")
            tableMapping.ColumnMappings.Add("TMP019", "TMP019")
            tableMapping.ColumnMappings.Add("TMP020", "TMP020")
            tableMapping.ColumnMappings.Add("TMP021", "TMP021")
            tableMapping.ColumnMappings.Add("TMP022", "TMP022")
            tableMapping.ColumnMappings.Add("TMP023", "TMP023")
            tableMapping.ColumnMappings.Add("TMP024", "TMP024")
            tableMapping.ColumnMappings.Add("TMP025", "TMP025")
            tableMapping.ColumnMappings.Add("TMP026", "TMP026")
            tableMapping.ColumnMappings.Add("TMP027", "TMP027")
            tableMapping.ColumnMappings.Add("TMP028", "TMP028")
            tableMapping.ColumnMappings.Add("TMP029", "TMP029")
            tableMapping.ColumnMappings.Add("TMP030", "TMP030")
            tableMapping.ColumnMappings.Add("TMP031", "TMP031")
            tableMapping.ColumnMappings.Add("TMP032", "TMP032")
            tableMapping.ColumnMappings.Add("TMP033", "TMP033")
            tableMapping.ColumnMappings.Add("TMP034", "TMP034")
            tableMapping.ColumnMappings.Add("TMP035", "TMP035")
            tableMapping.ColumnMappings.Add("TMP036", "TMP036")
            tableMapping.ColumnMappings.Add("TMP037", "TMP037")
            tableMapping.ColumnMappings.Add("TMP038", "TMP038")
            tableMapping.ColumnMappings.Add("TMP039", "TMP039")
            tableMapping.ColumnMappings.Add("TMP040", "TMP040")
            tableMapping.ColumnMappings.Add("TMP041", "TMP041")
            tableMapping.ColumnMappings.Add("TMP042", "TMP042")
            tableMapping.ColumnMappings.Add("TMP043", "TMP043")
            tableMapping.ColumnMappings.Add("TMP044", "TMP044")
            tableMapping.ColumnMappings.Add("TMP045", "TMP045")
            tableMapping.ColumnMappings.Add("TMP046", "TMP046")
            tableMapping.ColumnMappings.Add("TMP047", "TMP047")
            tableMapping.ColumnMappings.Add("TMP048", "TMP048")
            tableMapping.ColumnMappings.Add("TMP049", "TMP049")
            tableMapping.ColumnMappings.Add("TMP050", "TMP050")
            tableMapping.ColumnMappings.Add("TMP051", "TMP051")
            tableMapping.ColumnMappings.Add("TMP052", "TMP052")
            tableMapping.ColumnMappings.Add("TMP053", "TMP053")
            tableMapping.ColumnMappings.Add("TMP054", "TMP054")
            tableMapping.ColumnMappings.Add("TMP055", "TMP055")
            tableMapping.ColumnMappings.Add("TMP056", "TMP056")
            tableMapping.ColumnMappings.Add("TMP057", "TMP057")
            tableMapping.ColumnMappings.Add("TMP058", "TMP058")
            tableMapping.ColumnMappings.Add("TMP059", "TMP059")
            tableMapping.ColumnMappings.Add("TMP060", "TMP060")
            tableMapping.ColumnMappings.Add("TMP061", "TMP061")
            tableMapping.ColumnMappings.Add("TMP062", "TMP062")
            tableMapping.ColumnMappings.Add("TMP063", "TMP063")
            tableMapping.ColumnMappings.Add("TMP064", "TMP064")
            tableMapping.ColumnMappings.Add("TMP065", "TMP065")
            tableMapping.ColumnMappings.Add("TMP066", "TMP066")
            tableMapping.ColumnMappings.Add("TMP067", "TMP067")
            tableMapping.ColumnMappings.Add("TMP068", "TMP068")
            tableMapping.ColumnMappings.Add("TMP069", "TMP069")
            tableMapping.ColumnMappings.Add("TMP070", "TMP070")
            tableMapping.ColumnMappings.Add("TMP071", "TMP071")
            tableMapping.ColumnMappings.Add("TMP072", "TMP072")
            tableMapping.ColumnMappings.Add("TMP073", "TMP073")
            tableMapping.ColumnMappings.Add("TMP074", "TMP074")
            tableMapping.ColumnMappings.Add("TMP075", "TMP075")
            tableMapping.ColumnMappings.Add("TMP076", "TMP076")
            tableMapping.ColumnMappings.Add("TMP077", "TMP077")
            tableMapping.ColumnMappings.Add("TMP078", "TMP078")
            tableMapping.ColumnMappings.Add("TMP079", "TMP079")
            tableMapping.ColumnMappings.Add("TMP080", "TMP080")
            tableMapping.ColumnMappings.Add("TMP081", "TMP081")
            tableMapping.ColumnMappings.Add("TMP082", "TMP082")
            tableMapping.ColumnMappings.Add("TMP083", "TMP083")
            tableMapping.ColumnMappings.Add("TMP084", "TMP084")
            tableMapping.ColumnMappings.Add("TMP085", "TMP085")
            tableMapping.ColumnMappings.Add("TMP086", "TMP086")
            tableMapping.ColumnMappings.Add("TMP087", "TMP087")
            tableMapping.ColumnMappings.Add("TMP088", "TMP088")
            tableMapping.ColumnMappings.Add("TMP089", "TMP089")
            tableMapping.ColumnMappings.Add("TMP090", "TMP090")
            tableMapping.ColumnMappings.Add("TMP091", "TMP091")
            tableMapping.ColumnMappings.Add("TMP092", "TMP092")
            tableMapping.ColumnMappings.Add("TMP093", "TMP093")
            tableMapping.ColumnMappings.Add("TMP094", "TMP094")
            tableMapping.ColumnMappings.Add("TMP095", "TMP095")
            tableMapping.ColumnMappings.Add("TMP096", "TMP096")
            tableMapping.ColumnMappings.Add("TMP097", "TMP097")
            tableMapping.ColumnMappings.Add("TMP098", "TMP098")
            tableMapping.ColumnMappings.Add("TMP099", "TMP099")
            tableMapping.ColumnMappings.Add("TMP100", "TMP100")
            tableMapping.ColumnMappings.Add("TMP101", "TMP101")
            tableMapping.ColumnMappings.Add("TMP102", "TMP102")
            tableMapping.ColumnMappings.Add("TMP103", "TMP103")
            tableMapping.ColumnMappings.Add("TMP104", "TMP104")
            tableMapping.ColumnMappings.Add("TMP105", "TMP105")
            tableMapping.ColumnMappings.Add("TMP106", "TMP106")
            tableMapping.ColumnMappings.Add("TMP107", "TMP107")
            tableMapping.ColumnMappings.Add("TMP108", "TMP108")
            tableMapping.ColumnMappings.Add("TMP109", "TMP109")
            tableMapping.ColumnMappings.Add("TMP110", "TMP110")
            tableMapping.ColumnMappings.Add("TMP111", "TMP111")
            tableMapping.ColumnMappings.Add("TMP112", "TMP112")
            tableMapping.ColumnMappings.Add("TMP113", "TMP113")
            tableMapping.ColumnMappings.Add("TMP114", "TMP114")
            tableMapping.ColumnMappings.Add("TMP115", "TMP115")
            tableMapping.ColumnMappings.Add("TMP116", "TMP116")
            tableMapping.ColumnMappings.Add("TMP117", "TMP117")
            tableMapping.ColumnMappings.Add("TMP118", "TMP118")
            tableMapping.ColumnMappings.Add("TMP119", "TMP119")
            tableMapping.ColumnMappings.Add("TMP120", "TMP120")
            tableMapping.ColumnMappings.Add("TMP121", "TMP121")
            tableMapping.ColumnMappings.Add("TMP122", "TMP122")
            tableMapping.ColumnMappings.Add("TMP123", "TMP123")
            tableMapping.ColumnMappings.Add("TMP124", "TMP124")
            tableMapping.ColumnMappings.Add("TMP125", "TMP125")
            tableMapping.ColumnMappings.Add("TMP126", "TMP126")
            tableMapping.ColumnMappings.Add("TMP127", "TMP127")
            tableMapping.ColumnMappings.Add("TMP128", "TMP128")
            tableMapping.ColumnMappings.Add("TMP129", "TMP129")
            tableMapping.ColumnMappings.Add("TMP130", "TMP130")
            tableMapping.ColumnMappings.Add("TMP131", "TMP131")
            tableMapping.ColumnMappings.Add("TMP132", "TMP132")
            tableMapping.ColumnMappings.Add("TMP133", "TMP133")
            tableMapping.ColumnMappings.Add("TMP134", "TMP134")
            tableMapping.ColumnMappings.Add("TMP135", "TMP135")
            tableMapping.ColumnMappings.Add("TMP136", "TMP136")
            tableMapping.ColumnMappings.Add("TMP137", "TMP137")
            tableMapping.ColumnMappings.Add("TMP138", "TMP138")
            tableMapping.ColumnMappings.Add("TMP139", "TMP139")
            tableMapping.ColumnMappings.Add("TMP140", "TMP140")
            tableMapping.ColumnMappings.Add("TMP141", "TMP141")
            tableMapping.ColumnMappings.Add("TMP142", "TMP142")
            tableMapping.ColumnMappings.Add("TMP143", "TMP143")
            tableMapping.ColumnMappings.Add("TMP144", "TMP144")
            tableMapping.ColumnMappings.Add("TMP145", "TMP145")
            tableMapping.ColumnMappings.Add("TMP146", "TMP146")
            tableMapping.ColumnMappings.Add("TMP147", "TMP147")
            tableMapping.ColumnMappings.Add("TMP148", "TMP148")
            tableMapping.ColumnMappings.Add("TMP149", "TMP149")
            tableMapping.ColumnMappings.Add("TMP150", "TMP150")
            tableMapping.ColumnMappings.Add("TMP151", "TMP151")
            tableMapping.ColumnMappings.Add("TMP152", "TMP152")
            tableMapping.ColumnMappings.Add("TMP153", "TMP153")
            tableMapping.ColumnMappings.Add("TMP154", "TMP154")
            tableMapping.ColumnMappings.Add("TMP155", "TMP155")
            tableMapping.ColumnMappings.Add("TMP156", "TMP156")
            tableMapping.ColumnMappings.Add("TMP157", "TMP157")
            tableMapping.ColumnMappings.Add("TMP158", "TMP158")
            tableMapping.ColumnMappings.Add("TMP159", "TMP159")
            tableMapping.ColumnMappings.Add("TMP160", "TMP160")
            tableMapping.ColumnMappings.Add("TMP161", "TMP161")
            tableMapping.ColumnMappings.Add("TMP162", "TMP162")
            tableMapping.ColumnMappings.Add("TMP163", "TMP163")
            tableMapping.ColumnMappings.Add("TMP164", "TMP164")
            tableMapping.ColumnMappings.Add("TMP165", "TMP165")
            tableMapping.ColumnMappings.Add("TMP166", "TMP166")
            tableMapping.ColumnMappings.Add("TMP167", "TMP167")
            tableMapping.ColumnMappings.Add("TMP168", "TMP168")
            tableMapping.ColumnMappings.Add("TMP169", "TMP169")
            tableMapping.ColumnMappings.Add("TMP170", "TMP170")
            tableMapping.ColumnMappings.Add("TMP171", "TMP171")
            tableMapping.ColumnMappings.Add("TMP172", "TMP172")
            tableMapping.ColumnMappings.Add("TMP173", "TMP173")
            tableMapping.ColumnMappings.Add("TMP174", "TMP174")
            tableMapping.ColumnMappings.Add("TMP175", "TMP175")
            tableMapping.ColumnMappings.Add("TMP176", "TMP176")
            tableMapping.ColumnMappings.Add("TMP177", "TMP177")
            tableMapping.ColumnMappings.Add("TMP178", "TMP178")
            tableMapping.ColumnMappings.Add("TMP179", "TMP179")
            tableMapping.ColumnMappings.Add("TMP180", "TMP180")
            tableMapping.ColumnMappings.Add("TMP181", "TMP181")
            tableMapping.ColumnMappings.Add("TMP182", "TMP182")
            tableMapping.ColumnMappings.Add("TMP183", "TMP183")
            tableMapping.ColumnMappings.Add("TMP184", "TMP184")
            tableMapping.ColumnMappings.Add("TMP185", "TMP185")
            tableMapping.ColumnMappings.Add("TMP186", "TMP186")
            tableMapping.ColumnMappings.Add("TMP187", "TMP187")
            tableMapping.ColumnMappings.Add("TMP188", "TMP188")
            tableMapping.ColumnMappings.Add("TMP189", "TMP189")
            tableMapping.ColumnMappings.Add("TMP190", "TMP190")
            tableMapping.ColumnMappings.Add("TMP191", "TMP191")
            tableMapping.ColumnMappings.Add("TMP192", "TMP192")
            tableMapping.ColumnMappings.Add("TMP193", "TMP193")
            tableMapping.ColumnMappings.Add("TMP194", "TMP194")
            tableMapping.ColumnMappings.Add("TMP195", "TMP195")
            tableMapping.ColumnMappings.Add("TMP196", "TMP196")
            tableMapping.ColumnMappings.Add("TMP197", "TMP197")
            tableMapping.ColumnMappings.Add("TMP198", "TMP198")
            tableMapping.ColumnMappings.Add("TMP199", "TMP199")
            tableMapping.ColumnMappings.Add("TMP200", "TMP200")
            ' Note sits between the TMP group and the t01 to t30 and n01 to n15 groups, which are
            ' padded to two digits, unlike t1 and n1 in the A_GlobSetup mapping.
            tableMapping.ColumnMappings.Add("Note", "Note")
            tableMapping.ColumnMappings.Add("t01", "t01")
            tableMapping.ColumnMappings.Add("t02", "t02")
            tableMapping.ColumnMappings.Add("t03", "t03")
            tableMapping.ColumnMappings.Add("t04", "t04")
            tableMapping.ColumnMappings.Add("t05", "t05")
            tableMapping.ColumnMappings.Add("t06", "t06")
            tableMapping.ColumnMappings.Add("t07", "t07")
            tableMapping.ColumnMappings.Add("t08", "t08")
            tableMapping.ColumnMappings.Add("t09", "t09")
            tableMapping.ColumnMappings.Add("t10", "t10")
            tableMapping.ColumnMappings.Add("t11", "t11")
            tableMapping.ColumnMappings.Add("t12", "t12")
            tableMapping.ColumnMappings.Add("t13", "t13")
            tableMapping.ColumnMappings.Add("t14", "t14")
            tableMapping.ColumnMappings.Add("t15", "t15")
            tableMapping.ColumnMappings.Add("t16", "t16")
            tableMapping.ColumnMappings.Add("t17", "t17")
            tableMapping.ColumnMappings.Add("t18", "t18")
            tableMapping.ColumnMappings.Add("t19", "t19")
            tableMapping.ColumnMappings.Add("t20", "t20")
            tableMapping.ColumnMappings.Add("t21", "t21")
            tableMapping.ColumnMappings.Add("t22", "t22")
            tableMapping.ColumnMappings.Add("t23", "t23")
            tableMapping.ColumnMappings.Add("t24", "t24")
            tableMapping.ColumnMappings.Add("t25", "t25")
            tableMapping.ColumnMappings.Add("t26", "t26")
            tableMapping.ColumnMappings.Add("t27", "t27")
            tableMapping.ColumnMappings.Add("t28", "t28")
            tableMapping.ColumnMappings.Add("t29", "t29")
            tableMapping.ColumnMappings.Add("t30", "t30")
            tableMapping.ColumnMappings.Add("n01", "n01")
            tableMapping.ColumnMappings.Add("n02", "n02")
            tableMapping.ColumnMappings.Add("n03", "n03")
            tableMapping.ColumnMappings.Add("n04", "n04")
            tableMapping.ColumnMappings.Add("n05", "n05")
            tableMapping.ColumnMappings.Add("n06", "n06")
            tableMapping.ColumnMappings.Add("n07", "n07")
            tableMapping.ColumnMappings.Add("n08", "n08")
            tableMapping.ColumnMappings.Add("n09", "n09")
            tableMapping.ColumnMappings.Add("n10", "n10")
            tableMapping.ColumnMappings.Add("n11", "n11")
            tableMapping.ColumnMappings.Add("n12", "n12")
            tableMapping.ColumnMappings.Add("n13", "n13")
            tableMapping.ColumnMappings.Add("n14", "n14")
            tableMapping.ColumnMappings.Add("n15", "n15")
            ' Logo appears in both this mapping and the A_GlobSetup one, but each mapping applies
            ' only to the adapter it is added to.
            tableMapping.ColumnMappings.Add("Logo", "Logo")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
    End Class

End Namespace
