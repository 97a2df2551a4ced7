' The commands and queries of the AppEro TableAdapters that the program calls and that no designer piece holds,
' written from the calls and the SQL of the program.
Option Strict Off
Option Explicit On

Namespace AppEroTableAdapters

    Partial Public Class Z_AnaDPTableAdapter

        ''' <summary>
        ''' Runs once, from the first read of Adapter. Fill names its first result set "Table" by
        ''' default, and this mapping links that name to the Z_AnaDP data table. Each entry maps a
        ''' result column to the data-table column of the same name, so a column renamed in SQL must
        ''' be renamed here and in the data table together.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_AnaDP"
            ' CodErogante is the filter of every parameterised query below. CodDipendente is added
            ' as a second filter in slots 3 and 4.
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("Flst", "Flst")
            tableMapping.ColumnMappings.Add("Cogd", "Cogd")
            tableMapping.ColumnMappings.Add("Nomd", "Nomd")
            tableMapping.ColumnMappings.Add("Indd", "Indd")
            tableMapping.ColumnMappings.Add("Cmre", "Cmre")
            tableMapping.ColumnMappings.Add("Pvre", "Pvre")
            tableMapping.ColumnMappings.Add("Capd", "Capd")
            tableMapping.ColumnMappings.Add("Coco", "Coco")
            tableMapping.ColumnMappings.Add("Indd31", "Indd31")
            tableMapping.ColumnMappings.Add("Cmre31", "Cmre31")
            tableMapping.ColumnMappings.Add("Pvre31", "Pvre31")
            tableMapping.ColumnMappings.Add("Capd31", "Capd31")
            tableMapping.ColumnMappings.Add("Coco31", "Coco31")
            tableMapping.ColumnMappings.Add("Inddap", "Inddap")
            tableMapping.ColumnMappings.Add("Cmreap", "Cmreap")
            tableMapping.ColumnMappings.Add("Pvreap", "Pvreap")
            tableMapping.ColumnMappings.Add("Capdap", "Capdap")
            tableMapping.ColumnMappings.Add("Cocoap", "Cocoap")
            tableMapping.ColumnMappings.Add("Indd31ap", "Indd31ap")
            tableMapping.ColumnMappings.Add("Cmre31ap", "Cmre31ap")
            tableMapping.ColumnMappings.Add("Pvre31ap", "Pvre31ap")
            tableMapping.ColumnMappings.Add("Capd31ap", "Capd31ap")
            tableMapping.ColumnMappings.Add("Coco31ap", "Coco31ap")
            tableMapping.ColumnMappings.Add("Cmre01as", "Cmre01as")
            tableMapping.ColumnMappings.Add("Pvre01as", "Pvre01as")
            tableMapping.ColumnMappings.Add("Coco01as", "Coco01as")
            tableMapping.ColumnMappings.Add("Cmna", "Cmna")
            tableMapping.ColumnMappings.Add("Pvna", "Pvna")
            tableMapping.ColumnMappings.Add("Cofi", "Cofi")
            tableMapping.ColumnMappings.Add("Doba", "Doba")
            tableMapping.ColumnMappings.Add("Fiba", "Fiba")
            tableMapping.ColumnMappings.Add("Abib", "Abib")
            tableMapping.ColumnMappings.Add("Cabb", "Cabb")
            tableMapping.ColumnMappings.Add("Nuco", "Nuco")
            tableMapping.ColumnMappings.Add("Tedi", "Tedi")
            tableMapping.ColumnMappings.Add("Pvla", "Pvla")
            tableMapping.ColumnMappings.Add("Ccon", "Ccon")
            tableMapping.ColumnMappings.Add("Tcon", "Tcon")
            tableMapping.ColumnMappings.Add("Mipa", "Mipa")
            tableMapping.ColumnMappings.Add("Cap1", "Cap1")
            tableMapping.ColumnMappings.Add("Pev1", "Pev1")
            tableMapping.ColumnMappings.Add("Cap2", "Cap2")
            tableMapping.ColumnMappings.Add("Pev2", "Pev2")
            tableMapping.ColumnMappings.Add("Ivad", "Ivad")
            tableMapping.ColumnMappings.Add("Maen", "Maen")
            tableMapping.ColumnMappings.Add("Nuff", "Nuff")
            tableMapping.ColumnMappings.Add("Nazi", "Nazi")
            tableMapping.ColumnMappings.Add("Enda", "Enda")
            tableMapping.ColumnMappings.Add("Enal", "Enal")
            tableMapping.ColumnMappings.Add("CFCF", "CFCF")
            tableMapping.ColumnMappings.Add("Decf", "Decf")
            tableMapping.ColumnMappings.Add("Nicf", "Nicf")
            tableMapping.ColumnMappings.Add("Dacf", "Dacf")
            tableMapping.ColumnMappings.Add("Erco", "Erco")
            tableMapping.ColumnMappings.Add("Erno", "Erno")
            tableMapping.ColumnMappings.Add("Erin", "Erin")
            tableMapping.ColumnMappings.Add("Ercr", "Ercr")
            tableMapping.ColumnMappings.Add("Erpr", "Erpr")
            tableMapping.ColumnMappings.Add("Erca", "Erca")
            tableMapping.ColumnMappings.Add("Ersx", "Ersx")
            tableMapping.ColumnMappings.Add("Ercn", "Ercn")
            tableMapping.ColumnMappings.Add("Erpn", "Erpn")
            tableMapping.ColumnMappings.Add("Ercf", "Ercf")
            tableMapping.ColumnMappings.Add("Erdn", "Erdn")
            tableMapping.ColumnMappings.Add("Cita", "Cita")
            tableMapping.ColumnMappings.Add("Pcf1", "Pcf1")
            tableMapping.ColumnMappings.Add("Pcf2", "Pcf2")
            tableMapping.ColumnMappings.Add("Pca1", "Pca1")
            tableMapping.ColumnMappings.Add("Pca2", "Pca2")
            tableMapping.ColumnMappings.Add("s01", "s01")
            tableMapping.ColumnMappings.Add("s02", "s02")
            tableMapping.ColumnMappings.Add("s03", "s03")
            tableMapping.ColumnMappings.Add("s04", "s04")
            tableMapping.ColumnMappings.Add("s05", "s05")
            tableMapping.ColumnMappings.Add("s06", "s06")
            tableMapping.ColumnMappings.Add("s07", "s07")
            tableMapping.ColumnMappings.Add("s08", "s08")
            tableMapping.ColumnMappings.Add("s09", "s09")
            tableMapping.ColumnMappings.Add("s10", "s10")
            tableMapping.ColumnMappings.Add("s11", "s11")
            tableMapping.ColumnMappings.Add("s12", "s12")
            tableMapping.ColumnMappings.Add("s13", "s13")
            tableMapping.ColumnMappings.Add("s14", "s14")
            tableMapping.ColumnMappings.Add("s15", "s15")
            tableMapping.ColumnMappings.Add("s16", "s16")
            tableMapping.ColumnMappings.Add("s17", "s17")
            tableMapping.ColumnMappings.Add("s18", "s18")
            tableMapping.ColumnMappings.Add("s19", "s19")
            tableMapping.ColumnMappings.Add("s20", "s20")
            tableMapping.ColumnMappings.Add("s21", "s21")
            tableMapping.ColumnMappings.Add("s22", "s22")
            tableMapping.ColumnMappings.Add("s23", "s23")
            tableMapping.ColumnMappings.Add("s24", "s24")
            tableMapping.ColumnMappings.Add("s25", "s25")
            tableMapping.ColumnMappings.Add("s26", "s26")
            tableMapping.ColumnMappings.Add("s27", "s27")
            tableMapping.ColumnMappings.Add("s28", "s28")
            tableMapping.ColumnMappings.Add("s29", "s29")
            tableMapping.ColumnMappings.Add("s30", "s30")
            tableMapping.ColumnMappings.Add("d01", "d01")
            tableMapping.ColumnMappings.Add("d02", "d02")
            tableMapping.ColumnMappings.Add("d03", "d03")
            tableMapping.ColumnMappings.Add("d04", "d04")
            tableMapping.ColumnMappings.Add("d05", "d05")
            tableMapping.ColumnMappings.Add("d06", "d06")
            tableMapping.ColumnMappings.Add("d07", "d07")
            tableMapping.ColumnMappings.Add("d08", "d08")
            tableMapping.ColumnMappings.Add("d09", "d09")
            tableMapping.ColumnMappings.Add("d10", "d10")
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
            tableMapping.ColumnMappings.Add("n16", "n16")
            tableMapping.ColumnMappings.Add("n17", "n17")
            tableMapping.ColumnMappings.Add("n18", "n18")
            tableMapping.ColumnMappings.Add("n19", "n19")
            tableMapping.ColumnMappings.Add("n20", "n20")
            tableMapping.ColumnMappings.Add("n21", "n21")
            tableMapping.ColumnMappings.Add("n22", "n22")
            tableMapping.ColumnMappings.Add("n23", "n23")
            tableMapping.ColumnMappings.Add("n24", "n24")
            tableMapping.ColumnMappings.Add("n25", "n25")
            tableMapping.ColumnMappings.Add("n26", "n26")
            tableMapping.ColumnMappings.Add("n27", "n27")
            tableMapping.ColumnMappings.Add("n28", "n28")
            tableMapping.ColumnMappings.Add("n29", "n29")
            tableMapping.ColumnMappings.Add("n30", "n30")
            tableMapping.ColumnMappings.Add("n31", "n31")
            tableMapping.ColumnMappings.Add("n32", "n32")
            tableMapping.ColumnMappings.Add("n33", "n33")
            tableMapping.ColumnMappings.Add("n34", "n34")
            tableMapping.ColumnMappings.Add("n35", "n35")
            tableMapping.ColumnMappings.Add("n36", "n36")
            tableMapping.ColumnMappings.Add("n37", "n37")
            tableMapping.ColumnMappings.Add("n38", "n38")
            tableMapping.ColumnMappings.Add("n39", "n39")
            tableMapping.ColumnMappings.Add("n40", "n40")
            tableMapping.ColumnMappings.Add("n41", "n41")
            tableMapping.ColumnMappings.Add("n42", "n42")
            tableMapping.ColumnMappings.Add("n43", "n43")
            tableMapping.ColumnMappings.Add("n44", "n44")
            tableMapping.ColumnMappings.Add("n45", "n45")
            tableMapping.ColumnMappings.Add("n46", "n46")
            tableMapping.ColumnMappings.Add("n47", "n47")
            tableMapping.ColumnMappings.Add("n48", "n48")
            tableMapping.ColumnMappings.Add("n49", "n49")
            tableMapping.ColumnMappings.Add("n50", "n50")
            tableMapping.ColumnMappings.Add("n51", "n51")
            tableMapping.ColumnMappings.Add("n52", "n52")
            tableMapping.ColumnMappings.Add("n53", "n53")
            tableMapping.ColumnMappings.Add("n54", "n54")
            tableMapping.ColumnMappings.Add("n55", "n55")
            tableMapping.ColumnMappings.Add("O1", "O1")
            tableMapping.ColumnMappings.Add("O2", "O2")
            tableMapping.ColumnMappings.Add("O3", "O3")
            tableMapping.ColumnMappings.Add("O4", "O4")
            tableMapping.ColumnMappings.Add("O5", "O5")
            tableMapping.ColumnMappings.Add("M1", "M1")
            tableMapping.ColumnMappings.Add("M2", "M2")
            tableMapping.ColumnMappings.Add("Numa", "Numa")
            tableMapping.ColumnMappings.Add("O6", "O6")
            tableMapping.ColumnMappings.Add("s31", "s31")
            tableMapping.ColumnMappings.Add("s32", "s32")
            tableMapping.ColumnMappings.Add("s33", "s33")
            tableMapping.ColumnMappings.Add("cono", "cono")
            ' The mapping takes effect only once it is added to the adapter's TableMappings. Under
            ' the default missing-mapping action, result columns that are not listed pass through
            ' under their own name.
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        ''' <summary>
        ''' Builds five command slots (upper bound 4). Slot 0 reads the whole table without a
        ''' filter. Slots 1 to 4 are tied by index to the Get methods below, so adding or reordering
        ''' a slot means changing the index those methods use.
        ''' </summary>
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(4) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            ' Reading Connection here creates the connection from settings if none exists yet.
            ' Every command in this array shares that one connection object.
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_AnaDP"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Returns every column plus a computed CoNo: Cogd and Nomd are each trimmed, joined
            ' with one space, and the result trimmed again. For example, Cogd '  AB ' and Nomd '
            ' CD' give 'AB CD'. With Nomd empty the join is 'AB ', which the outer trim reduces to
            ' 'AB'. If either column is NULL, the + yields NULL under SQL Server's default
            ' null-concatenation setting, so CoNo is NULL.
            Me._commandCollection(1).CommandText = "SELECT *, LTRIM(RTRIM(LTRIM(RTRIM(Cogd)) + ' ' + LTRIM(RTRIM(Nomd)))) AS CoNo FROM Z_AnaDP WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' The Get methods set parameters by position, so @CodErogante must stay at index 0. It
            ' is an Int input with no source column, so its value comes only from the method
            ' argument, never from a data row.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Same rows and CoNo as slot 1, but sorted on the raw Cogd and then Nomd columns, not
            ' on the trimmed CoNo. Leading spaces stored in Cogd therefore affect the order.
            Me._commandCollection(2).CommandText = "SELECT *, LTRIM(RTRIM(LTRIM(RTRIM(Cogd)) + ' ' + LTRIM(RTRIM(Nomd)))) AS CoNo FROM Z_AnaDP WHERE CodErogante = @CodErogante ORDER BY Cogd, Nomd"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' Narrows slot 1 to one CodDipendente as well. The two parameters are added in the
            ' order the methods index them: 0 for CodErogante, 1 for CodDipendente.
            Me._commandCollection(3).CommandText = "SELECT *, LTRIM(RTRIM(LTRIM(RTRIM(Cogd)) + ' ' + LTRIM(RTRIM(Nomd)))) AS CoNo FROM Z_AnaDP WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            ' Slot 3 plus the Cogd, Nomd ordering. When only one row matches, the ordering makes
            ' no visible difference.
            Me._commandCollection(4).CommandText = "SELECT *, LTRIM(RTRIM(LTRIM(RTRIM(Cogd)) + ' ' + LTRIM(RTRIM(Nomd)))) AS CoNo FROM Z_AnaDP WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente ORDER BY Cogd, Nomd"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Runs slot 1 for one CodErogante. The shared adapter's SelectCommand is replaced on every
        ''' Get call, so it always holds the last query run. A new data table is created on each
        ''' call, so earlier results are never cleared or merged. When no rows match, the result is
        ''' an empty table, not Nothing.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer) As AppEro.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' Slot 1 has a single parameter, so index 0 is the only value to set. The value stays
            ' on the cached command until the next call overwrites it.
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_AnaDPDataTable = New AppEro.Z_AnaDPDataTable()
            ' Fill opens the connection if it is closed and closes it again afterwards. That is
            ' why the Get methods need none of the explicit open/close handling the scalar and
            ' non-query methods use.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Same filter as GetData, but through slot 2, so rows come back ordered by Cogd and then
        ''' Nomd.
        ''' </summary>
        Public Overridable Overloads Function GetData_Ord_Cogd(ByVal CodErogante As Integer) As AppEro.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_AnaDPDataTable = New AppEro.Z_AnaDPDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 3: both codes must match. Parameters(0) and Parameters(1) follow the order of the
        ''' Add calls in InitCommandCollection.
        ''' </summary>
        Public Overridable Overloads Function GetDataByErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As AppEro.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodDipendente, Integer)
            Dim dataTable As AppEro.Z_AnaDPDataTable = New AppEro.Z_AnaDPDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 4, the ordered form of GetDataByErogPerc. With the same arguments both return the
        ''' same rows; only their order can differ.
        ''' </summary>
        Public Overridable Overloads Function GetDataByErogPerc_Ord(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As AppEro.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodDipendente, Integer)
            Dim dataTable As AppEro.Z_AnaDPDataTable = New AppEro.Z_AnaDPDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_AnaDP1TableAdapter

        ''' <summary>
        ''' Maps the three columns projected by the queries below onto the Z_AnaDP1 data table, each
        ''' under its own name.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_AnaDP1"
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("CoNo", "CoNo")
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Four slots (upper bound 3): slot 0 has no filter, and slots 1 to 3 serve GetData,
            ' GetDataBy and GetDataBy1 in that order.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_AnaDP1"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' The data table is Z_AnaDP1, but this query reads Z_AnaDP. It returns only
            ' CodDipendente, the trimmed combined CoNo and CodErogante. Only slot 0 reads a source
            ' named Z_AnaDP1.
            Me._commandCollection(1).CommandText = "SELECT CodDipendente, LTRIM(RTRIM(LTRIM(RTRIM(Cogd)) + ' ' + LTRIM(RTRIM(Nomd)))) AS CoNo, CodErogante FROM Z_AnaDP WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' SQL Server accepts the select-list alias CoNo in ORDER BY, so rows are sorted on the
            ' trimmed combined value, for example 'AB CD' before 'AB DE'. Rows whose CoNo is NULL
            ' sort first in ascending order.
            Me._commandCollection(2).CommandText = "SELECT CodDipendente, LTRIM(RTRIM(LTRIM(RTRIM(Cogd)) + ' ' + LTRIM(RTRIM(Nomd)))) AS CoNo, CodErogante FROM Z_AnaDP WHERE CodErogante = @CodErogante ORDER BY CoNo"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' Keeps only the CodDipendente values that also appear in Z_TabRisultati for the same
            ' CodErogante. @CodErogante appears twice in the text but is added once; SqlClient
            ' binds parameters by name, so one value fills both places. Because the filter uses
            ' IN, each Z_AnaDP row appears at most once however many result rows it has.
            Me._commandCollection(3).CommandText = "SELECT CodDipendente, LTRIM(RTRIM(LTRIM(RTRIM(Cogd)) + ' ' + LTRIM(RTRIM(Nomd)))) AS CoNo, CodErogante FROM Z_AnaDP WHERE CodErogante = @CodErogante AND CodDipendente IN (SELECT CodDipendente FROM Z_TabRisultati WHERE CodErogante = @CodErogante)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            ' This single parameter serves both references to @CodErogante in the SQL text.
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: all rows of the erogante, in no guaranteed order because slot 1 has no ORDER BY.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer) As AppEro.Z_AnaDP1DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_AnaDP1DataTable = New AppEro.Z_AnaDP1DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 2: the same rows as GetData, sorted by CoNo.
        ''' </summary>
        Public Overridable Overloads Function GetDataBy(ByVal CodErogante As Integer) As AppEro.Z_AnaDP1DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_AnaDP1DataTable = New AppEro.Z_AnaDP1DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 3: only the rows whose CodDipendente has entries in Z_TabRisultati for the same
        ''' CodErogante. An erogante with no such entries gives an empty table.
        ''' </summary>
        Public Overridable Overloads Function GetDataBy1(ByVal CodErogante As Integer) As AppEro.Z_AnaDP1DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_AnaDP1DataTable = New AppEro.Z_AnaDP1DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_AusMeseDesTableAdapter

        ''' <summary>
        ''' Maps the three Z_AusMeseDes columns one to one.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_AusMeseDes"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("IDDeco", "IDDeco")
            tableMapping.ColumnMappings.Add("Deco", "Deco")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Two slots (upper bound 1): slot 0 has no filter, and slot 1 filters by CodErogante
            ' and backs GetDataByCodErogante.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_AusMeseDes"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM Z_AusMeseDes WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Runs slot 1 and returns a new table with every Z_AusMeseDes row of that CodErogante. The
        ''' order is not guaranteed because the SQL has no ORDER BY.
        ''' </summary>
        Public Overridable Overloads Function GetDataByCodErogante(ByVal CodErogante As Integer) As AppEro.Z_AusMeseDesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_AusMeseDesDataTable = New AppEro.Z_AusMeseDesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_CampiDPTableAdapter

        ''' <summary>
        ''' Maps the four Z_CampiDP columns one to one.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_CampiDP"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("IDDP", "IDDP")
            tableMapping.ColumnMappings.Add("Deco", "Deco")
            tableMapping.ColumnMappings.Add("Tipo", "Tipo")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Three slots: slot 1 returns whole rows for a CodErogante and IDDP pair, and slot 2
            ' returns only Deco for the same pair and backs ScalarQuery.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_CampiDP"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM Z_CampiDP WHERE CodErogante = @CodErogante AND IDDP = @IDDP"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IDDP", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Same filter as slot 1, but only one column, read through ExecuteScalar. If the pair
            ' matches several rows, only the first one returned counts.
            Me._commandCollection(2).CommandText = "SELECT Deco FROM Z_CampiDP WHERE CodErogante = @CodErogante AND IDDP = @IDDP"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IDDP", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1, with CodErogante at index 0 and IDDP at index 1. Returns a new table, which is
        ''' empty when the pair has no row.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer, ByVal IDDP As Integer) As AppEro.Z_CampiDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(IDDP, Integer)
            Dim dataTable As AppEro.Z_CampiDPDataTable = New AppEro.Z_CampiDPDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Returns Deco of the first matching row as an Object. The caller must handle three
        ''' outcomes: Nothing when no row matches, DBNull.Value when that row's Deco is NULL, or the
        ''' value itself.
        ''' </summary>
        Public Overridable Overloads Function ScalarQuery(ByVal CodErogante As Integer, ByVal IDDP As Integer) As Object
            ' The command is taken straight from the collection and run without the adapter, so
            ' the adapter's SelectCommand is left unchanged.
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CodErogante, Integer)
            command.Parameters(1).Value = CType(IDDP, Integer)
            ' The state is saved before opening so the Finally block can tell whether this method
            ' or the caller opened the connection.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' ConnectionState is a set of flags, so Open is tested by masking. Open Or Fetching is
            ' 1 + 8 = 9, and 9 And 1 = 1, so a connection that is already open and busy is not
            ' opened again. Closed is 0, which masks to 0, so the connection is opened.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Object
            Try
                ' ExecuteScalar reads only the first column of the first row and discards the
                ' rest.
                returnValue = command.ExecuteScalar()
            Finally
                ' Closes the connection only if it was Closed on entry, so a caller that opened it
                ' beforehand, for example to run several calls in a row, keeps it open. The
                ' Finally runs even when the query throws, and the exception still reaches the
                ' caller.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function
    End Class

    Partial Public Class Z_ControlloStatoTableAdapter

        ''' <summary>
        ''' Maps CodErogante, F1 to F19 and LibMat one to one. Each entry is looked up by name, so
        ''' the position of LibMat in the list has no effect.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_ControlloStato"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("F1", "F1")
            tableMapping.ColumnMappings.Add("F2", "F2")
            tableMapping.ColumnMappings.Add("F3", "F3")
            tableMapping.ColumnMappings.Add("F4", "F4")
            tableMapping.ColumnMappings.Add("F5", "F5")
            tableMapping.ColumnMappings.Add("F6", "F6")
            tableMapping.ColumnMappings.Add("F7", "F7")
            tableMapping.ColumnMappings.Add("F8", "F8")
            tableMapping.ColumnMappings.Add("F9", "F9")
            tableMapping.ColumnMappings.Add("F10", "F10")
            tableMapping.ColumnMappings.Add("F11", "F11")
            tableMapping.ColumnMappings.Add("F12", "F12")
            tableMapping.ColumnMappings.Add("F13", "F13")
            tableMapping.ColumnMappings.Add("F14", "F14")
            tableMapping.ColumnMappings.Add("F15", "F15")
            tableMapping.ColumnMappings.Add("F16", "F16")
            tableMapping.ColumnMappings.Add("F17", "F17")
            tableMapping.ColumnMappings.Add("F18", "F18")
            tableMapping.ColumnMappings.Add("LibMat", "LibMat")
            tableMapping.ColumnMappings.Add("F19", "F19")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Two slots: slot 0 has no filter, and slot 1 filters by CodErogante for
            ' GetDataByCodErogante.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_ControlloStato"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM Z_ControlloStato WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: returns every Z_ControlloStato row of the CodErogante in a new table. When there
        ''' are none, the table is empty, so a row at index 0 exists only when the row count is
        ''' above zero.
        ''' </summary>
        Public Overridable Overloads Function GetDataByCodErogante(ByVal CodErogante As Integer) As AppEro.Z_ControlloStatoDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_ControlloStatoDataTable = New AppEro.Z_ControlloStatoDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_NumDP_ElaTableAdapter

        ''' <summary>
        ''' Maps the four Z_NumDP_Ela columns. ValoreDP receives the ISNULL-substituted value from
        ''' the queries below.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_NumDP_Ela"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("CodDP", "CodDP")
            tableMapping.ColumnMappings.Add("ValoreDP", "ValoreDP")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Four slots: 0 has no filter, 1 and 2 are the selects behind GetData and
            ' GetDataByErogPerc, and 3 is the DELETE behind DeleteErogPerc.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_NumDP_Ela"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' ISNULL turns a NULL ValoreDP into 0, and the alias keeps the ValoreDP name, so rows
            ' read through this slot never hold DBNull in that column. As a result, a stored 0 and
            ' a NULL look the same. Slot 0 does not apply this substitution.
            Me._commandCollection(1).CommandText = "SELECT CodErogante, CodDipendente, CodDP, ISNULL(ValoreDP,0) AS ValoreDP FROM Z_NumDP_Ela WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Slot 1 narrowed to one CodDipendente, with the same NULL-to-0 rule.
            Me._commandCollection(2).CommandText = "SELECT CodErogante, CodDipendente, CodDP, ISNULL(ValoreDP,0) AS ValoreDP FROM Z_NumDP_Ela WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' Removes every row for the pair, whatever CodDP it carries. No row is read first, and
            ' data tables already filled in memory are not changed.
            Me._commandCollection(3).CommandText = "DELETE FROM Z_NumDP_Ela WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: all values of the erogante, with NULLs already replaced by 0.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer) As AppEro.Z_NumDP_ElaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_NumDP_ElaDataTable = New AppEro.Z_NumDP_ElaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 2: the same as GetData, limited to one CodDipendente.
        ''' </summary>
        Public Overridable Overloads Function GetDataByErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As AppEro.Z_NumDP_ElaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodDipendente, Integer)
            Dim dataTable As AppEro.Z_NumDP_ElaDataTable = New AppEro.Z_NumDP_ElaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Runs the DELETE directly on the command and returns the affected-row count from
        ''' ExecuteNonQuery. For example, the result is 3 when the pair had three CodDP rows and 0
        ''' when it had none.
        ''' </summary>
        Public Overridable Overloads Function DeleteErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            command.Parameters(0).Value = CType(CodErogante, Integer)
            command.Parameters(1).Value = CType(CodDipendente, Integer)
            ' Records the state on entry so the connection can be put back in it afterwards.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Integer
            Try
                ' Any SQL error propagates to the caller after the Finally block below has run.
                returnValue = command.ExecuteNonQuery()
            Finally
                ' A connection the caller had already opened stays open; one opened by this method
                ' is closed again.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function
    End Class

    Partial Public Class Z_NumDP_PerTableAdapter

        ''' <summary>
        ''' Same four-column shape as Z_NumDP_Ela, mapped onto Z_NumDP_Per.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_NumDP_Per"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("CodDP", "CodDP")
            tableMapping.ColumnMappings.Add("ValoreDP", "ValoreDP")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Three slots: 0 has no filter, 1 filters by CodErogante, 2 by both codes. There is no
            ' DELETE slot in this adapter.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_NumDP_Per"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' ISNULL again maps a NULL ValoreDP to 0 under the same column name.
            Me._commandCollection(1).CommandText = "SELECT CodErogante, CodDipendente, CodDP, ISNULL(ValoreDP,0) AS ValoreDP FROM Z_NumDP_Per WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodErogante, CodDipendente, CodDP, ISNULL(ValoreDP,0) AS ValoreDP FROM Z_NumDP_Per WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: all Z_NumDP_Per rows of the erogante in a new table, with NULL values already
        ''' turned into 0.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer) As AppEro.Z_NumDP_PerDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_NumDP_PerDataTable = New AppEro.Z_NumDP_PerDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 2: the CodErogante at index 0 and the CodDipendente at index 1 must both match.
        ''' </summary>
        Public Overridable Overloads Function GetDataByErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As AppEro.Z_NumDP_PerDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodDipendente, Integer)
            Dim dataTable As AppEro.Z_NumDP_PerDataTable = New AppEro.Z_NumDP_PerDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_TestiDP_ElaTableAdapter

        ''' <summary>
        ''' Maps the four Z_TestiDP_Ela columns one to one, in the same layout as the Z_NumDP
        ''' tables.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_TestiDP_Ela"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("CodDP", "CodDP")
            tableMapping.ColumnMappings.Add("ValoreDP", "ValoreDP")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Four slots, as in Z_NumDP_Ela, with slot 3 the DELETE.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_TestiDP_Ela"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Same pattern as Z_NumDP_Ela, except that ISNULL substitutes '' rather than 0 for a
            ' NULL ValoreDP.
            Me._commandCollection(1).CommandText = "SELECT CodErogante, CodDipendente, CodDP, ISNULL(ValoreDP,'') AS ValoreDP FROM Z_TestiDP_Ela WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Slot 1 narrowed to one CodDipendente, with the same '' substitution.
            Me._commandCollection(2).CommandText = "SELECT CodErogante, CodDipendente, CodDP, ISNULL(ValoreDP,'') AS ValoreDP FROM Z_TestiDP_Ela WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' Deletes every row of the CodErogante and CodDipendente pair, from Z_TestiDP_Ela
            ' only. The matching Z_NumDP_Ela rows need DeleteErogPerc on that adapter.
            Me._commandCollection(3).CommandText = "DELETE FROM Z_TestiDP_Ela WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: all Z_TestiDP_Ela rows of the erogante, with NULL values returned as ''.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer) As AppEro.Z_TestiDP_ElaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_TestiDP_ElaDataTable = New AppEro.Z_TestiDP_ElaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 2: one CodDipendente; the parameter order is CodErogante, then CodDipendente.
        ''' </summary>
        Public Overridable Overloads Function GetDataByErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As AppEro.Z_TestiDP_ElaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodDipendente, Integer)
            Dim dataTable As AppEro.Z_TestiDP_ElaDataTable = New AppEro.Z_TestiDP_ElaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Runs the slot 3 DELETE outside the adapter and returns the number of rows removed, which
        ''' is 0 when the pair had none.
        ''' </summary>
        Public Overridable Overloads Function DeleteErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            command.Parameters(0).Value = CType(CodErogante, Integer)
            command.Parameters(1).Value = CType(CodDipendente, Integer)
            ' Same open-if-needed pattern as DeleteErogPerc on Z_NumDP_Ela: the state is saved
            ' first so the Finally block restores it.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Integer
            Try
                ' ExecuteNonQuery returns the affected-row count, which becomes the method's
                ' result.
                returnValue = command.ExecuteNonQuery()
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function
    End Class

    Partial Public Class Z_TestiDP_PerTableAdapter

        ''' <summary>
        ''' Maps the four Z_TestiDP_Per columns one to one.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_TestiDP_Per"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("CodDP", "CodDP")
            tableMapping.ColumnMappings.Add("ValoreDP", "ValoreDP")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Three slots: 0 has no filter, 1 filters by CodErogante, 2 by both codes.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_TestiDP_Per"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' NULL ValoreDP values come back as '' under the original column name.
            Me._commandCollection(1).CommandText = "SELECT CodErogante, CodDipendente, CodDP, ISNULL(ValoreDP,'') AS ValoreDP FROM Z_TestiDP_Per WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodErogante, CodDipendente, CodDP, ISNULL(ValoreDP,'') AS ValoreDP FROM Z_TestiDP_Per WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: every Z_TestiDP_Per row of the erogante, in a new table.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer) As AppEro.Z_TestiDP_PerDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_TestiDP_PerDataTable = New AppEro.Z_TestiDP_PerDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 2: rows of one CodDipendente within the erogante.
        ''' </summary>
        Public Overridable Overloads Function GetDataByErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As AppEro.Z_TestiDP_PerDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodDipendente, Integer)
            Dim dataTable As AppEro.Z_TestiDP_PerDataTable = New AppEro.Z_TestiDP_PerDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_VarDPTableAdapter

        ''' <summary>
        ''' Maps CodVM and ValoreVM, alongside the two codes, onto Z_VarDP.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_VarDP"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("CodVM", "CodVM")
            tableMapping.ColumnMappings.Add("ValoreVM", "ValoreVM")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Three slots: 0 has no filter, 1 filters by CodErogante, 2 by both codes.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_VarDP"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' ISNULL(ValoreVM,0) replaces NULL with 0 and keeps the ValoreVM name, so filled rows
            ' carry a number in that column.
            Me._commandCollection(1).CommandText = "SELECT CodErogante, CodDipendente, CodVM, ISNULL(ValoreVM,0) AS ValoreVM FROM Z_VarDP WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT CodErogante, CodDipendente, CodVM, ISNULL(ValoreVM,0) AS ValoreVM FROM Z_VarDP WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: all CodVM values of the erogante, with NULLs replaced by 0.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer) As AppEro.Z_VarDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_VarDPDataTable = New AppEro.Z_VarDPDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 2: the same for one CodDipendente.
        ''' </summary>
        Public Overridable Overloads Function GetDataByErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As AppEro.Z_VarDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodDipendente, Integer)
            Dim dataTable As AppEro.Z_VarDPDataTable = New AppEro.Z_VarDPDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_SCaRiTableAdapter

        ''' <summary>
        ''' Maps the Z_SCaRi columns one to one. CoVo and NuRi are the sort keys of both queries
        ''' below.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_SCaRi"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("CoVo", "CoVo")
            tableMapping.ColumnMappings.Add("NuRi", "NuRi")
            tableMapping.ColumnMappings.Add("DePa", "DePa")
            tableMapping.ColumnMappings.Add("Dein", "Dein")
            tableMapping.ColumnMappings.Add("OpP1", "OpP1")
            tableMapping.ColumnMappings.Add("OpI1", "OpI1")
            tableMapping.ColumnMappings.Add("OpP2", "OpP2")
            tableMapping.ColumnMappings.Add("OpI2", "OpI2")
            tableMapping.ColumnMappings.Add("Istr", "Istr")
            tableMapping.ColumnMappings.Add("Oper", "Oper")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Three slots: slot 1 returns a range of CoVo values, slot 2 an exact CoVo.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_SCaRi"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Range query: every row of the erogante whose CoVo is at most @CoVo. With @CoVo = 3
            ' and rows (CoVo, NuRi) of (1,2), (3,1), (1,1) and (4,1), the result is (1,1), (1,2),
            ' (3,1); (4,1) is excluded.
            Me._commandCollection(1).CommandText = "SELECT * FROM Z_SCaRi WHERE CodErogante = @CodErogante AND CoVo <= @CoVo ORDER BY CoVo, NuRi"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CoVo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Exact match on CoVo instead of slot 1's upper bound. The ordering is the same, so
            ' rows with one CoVo follow NuRi.
            Me._commandCollection(2).CommandText = "SELECT * FROM Z_SCaRi WHERE CodErogante = @CodErogante AND CoVo = @CoVo ORDER BY CoVo, NuRi"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CoVo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: returns every CoVo up to and including the argument, not only that one value.
        ''' GetDataByErogCovo gives the exact match.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer, ByVal CoVo As Integer) As AppEro.Z_SCaRiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CoVo, Integer)
            Dim dataTable As AppEro.Z_SCaRiDataTable = New AppEro.Z_SCaRiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 2: only the rows whose CoVo equals the argument, in NuRi order.
        ''' </summary>
        Public Overridable Overloads Function GetDataByErogCovo(ByVal CodErogante As Integer, ByVal CoVo As Integer) As AppEro.Z_SCaRiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CoVo, Integer)
            Dim dataTable As AppEro.Z_SCaRiDataTable = New AppEro.Z_SCaRiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_TabCatDatiTableAdapter

        ''' <summary>
        ''' Maps the Z_TabCatDati columns, including IM01 to IM40, one to one.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_TabCatDati"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("Qudi", "Qudi")
            tableMapping.ColumnMappings.Add("Lidi", "Lidi")
            tableMapping.ColumnMappings.Add("Deta", "Deta")
            tableMapping.ColumnMappings.Add("Aeta", "Aeta")
            tableMapping.ColumnMappings.Add("Danz", "Danz")
            tableMapping.ColumnMappings.Add("Aanz", "Aanz")
            tableMapping.ColumnMappings.Add("IM01", "IM01")
            tableMapping.ColumnMappings.Add("IM02", "IM02")
            tableMapping.ColumnMappings.Add("IM03", "IM03")
            tableMapping.ColumnMappings.Add("IM04", "IM04")
            tableMapping.ColumnMappings.Add("IM05", "IM05")
            tableMapping.ColumnMappings.Add("IM06", "IM06")
            tableMapping.ColumnMappings.Add("IM07", "IM07")
            tableMapping.ColumnMappings.Add("IM08", "IM08")
            tableMapping.ColumnMappings.Add("IM09", "IM09")
            tableMapping.ColumnMappings.Add("IM10", "IM10")
            tableMapping.ColumnMappings.Add("IM11", "IM11")
            tableMapping.ColumnMappings.Add("IM12", "IM12")
            tableMapping.ColumnMappings.Add("IM13", "IM13")
            tableMapping.ColumnMappings.Add("IM14", "IM14")
            tableMapping.ColumnMappings.Add("IM15", "IM15")
            tableMapping.ColumnMappings.Add("IM16", "IM16")
            tableMapping.ColumnMappings.Add("IM17", "IM17")
            tableMapping.ColumnMappings.Add("IM18", "IM18")
            tableMapping.ColumnMappings.Add("IM19", "IM19")
            tableMapping.ColumnMappings.Add("IM20", "IM20")
            tableMapping.ColumnMappings.Add("IM21", "IM21")
            tableMapping.ColumnMappings.Add("IM22", "IM22")
            tableMapping.ColumnMappings.Add("IM23", "IM23")
            tableMapping.ColumnMappings.Add("IM24", "IM24")
            tableMapping.ColumnMappings.Add("IM25", "IM25")
            tableMapping.ColumnMappings.Add("IM26", "IM26")
            tableMapping.ColumnMappings.Add("IM27", "IM27")
            tableMapping.ColumnMappings.Add("IM28", "IM28")
            tableMapping.ColumnMappings.Add("IM29", "IM29")
            tableMapping.ColumnMappings.Add("IM30", "IM30")
            tableMapping.ColumnMappings.Add("IM31", "IM31")
            tableMapping.ColumnMappings.Add("IM32", "IM32")
            tableMapping.ColumnMappings.Add("IM33", "IM33")
            tableMapping.ColumnMappings.Add("IM34", "IM34")
            tableMapping.ColumnMappings.Add("IM35", "IM35")
            tableMapping.ColumnMappings.Add("IM36", "IM36")
            tableMapping.ColumnMappings.Add("IM37", "IM37")
            tableMapping.ColumnMappings.Add("IM38", "IM38")
            tableMapping.ColumnMappings.Add("IM39", "IM39")
            tableMapping.ColumnMappings.Add("IM40", "IM40")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Two slots: slot 0 has no filter, and slot 1 filters by CodErogante for
            ' GetDatabyErogante.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_TabCatDati"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM Z_TabCatDati WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: all Z_TabCatDati rows of the erogante in a new table, in no guaranteed order.
        ''' </summary>
        Public Overridable Overloads Function GetDatabyErogante(ByVal CodErogante As Integer) As AppEro.Z_TabCatDatiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_TabCatDatiDataTable = New AppEro.Z_TabCatDatiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_TabCatDesTableAdapter

        ''' <summary>
        ''' Maps the three Z_TabCatDes columns one to one.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_TabCatDes"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("IDDeco", "IDDeco")
            tableMapping.ColumnMappings.Add("Deco", "Deco")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Four slots: 1 returns rows by CodErogante, while 2 and 3 return the MIN and MAX of
            ' IDDeco for MinimoIDDeco and MassimoIDDeco.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_TabCatDes"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM Z_TabCatDes WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' An aggregate without GROUP BY always returns exactly one row. When the erogante has
            ' no Z_TabCatDes rows, the value is NULL and ExecuteScalar returns DBNull.Value, not
            ' Nothing.
            Me._commandCollection(2).CommandText = "SELECT MIN(IDDeco) FROM Z_TabCatDes WHERE CodErogante = @CodErogante"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' Same shape as slot 2 but with MAX. For IDDeco values 2, 5 and 9, slot 2 yields 2 and
            ' this slot yields 9.
            Me._commandCollection(3).CommandText = "SELECT MAX(IDDeco) FROM Z_TabCatDes WHERE CodErogante = @CodErogante"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: all Z_TabCatDes rows of the erogante in a new table.
        ''' </summary>
        Public Overridable Overloads Function GetDatabyErogante(ByVal CodErogante As Integer) As AppEro.Z_TabCatDesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_TabCatDesDataTable = New AppEro.Z_TabCatDesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Returns the smallest IDDeco of the erogante as an Object: the numeric value, or
        ''' DBNull.Value when there are no rows. A caller that converts the result directly must
        ''' test for DBNull first.
        ''' </summary>
        Public Overridable Overloads Function MinimoIDDeco(ByVal CodErogante As Integer) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CodErogante, Integer)
            ' The state is saved so that a connection opened here is closed again, while one
            ' opened by the caller stays open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Object
            Try
                ' The MIN query always yields one row, so this call never returns Nothing.
                returnValue = command.ExecuteScalar()
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function

        ''' <summary>
        ''' Slot 3: the largest IDDeco, or DBNull.Value when the erogante has no rows. Together with
        ''' MinimoIDDeco it bounds the IDDeco range of one erogante.
        ''' </summary>
        Public Overridable Overloads Function MassimoIDDeco(ByVal CodErogante As Integer) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            command.Parameters(0).Value = CType(CodErogante, Integer)
            ' The same open-if-needed logic as MinimoIDDeco applies.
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

    Partial Public Class Z_TabMansioniTableAdapter

        ''' <summary>
        ''' Maps the Z_TabMansioni columns one to one onto the data table.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_TabMansioni"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("IDMans", "IDMans")
            tableMapping.ColumnMappings.Add("DeMa", "DeMa")
            tableMapping.ColumnMappings.Add("CodEnpals", "CodEnpals")
            tableMapping.ColumnMappings.Add("Livello", "Livello")
            tableMapping.ColumnMappings.Add("Minimo", "Minimo")
            tableMapping.ColumnMappings.Add("CodCont", "CodCont")
            tableMapping.ColumnMappings.Add("DescENPALS", "DescENPALS")
            tableMapping.ColumnMappings.Add("Categoria", "Categoria")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Three slots: 1 filters by CodErogante, 2 by CodErogante and IDMans.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_TabMansioni"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM Z_TabMansioni WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Adds IDMans to the slot 1 filter, so at most the rows of one IDMans of the erogante
            ' come back.
            Me._commandCollection(2).CommandText = "SELECT * FROM Z_TabMansioni WHERE CodErogante = @CodErogante AND IDMans = @IDMans"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IDMans", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: every Z_TabMansioni row of the erogante, in no guaranteed order.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer) As AppEro.Z_TabMansioniDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_TabMansioniDataTable = New AppEro.Z_TabMansioniDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 2: CodErogante at index 0 and IDMans at index 1. No match gives an empty table.
        ''' </summary>
        Public Overridable Overloads Function GetDataByErogIDmans(ByVal CodErogante As Integer, ByVal IDMans As Integer) As AppEro.Z_TabMansioniDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(IDMans, Integer)
            Dim dataTable As AppEro.Z_TabMansioniDataTable = New AppEro.Z_TabMansioniDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_TabRisultatiTableAdapter

        ''' <summary>
        ''' Maps the Z_TabRisultati columns, Desc included, onto the data table of the same name.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_TabRisultati"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("Voce", "Voce")
            tableMapping.ColumnMappings.Add("Tipo", "Tipo")
            tableMapping.ColumnMappings.Add("Desc", "Desc")
            tableMapping.ColumnMappings.Add("RV", "RV")
            tableMapping.ColumnMappings.Add("InIr", "InIr")
            tableMapping.ColumnMappings.Add("ST0", "ST0")
            tableMapping.ColumnMappings.Add("ST1", "ST1")
            tableMapping.ColumnMappings.Add("ST2", "ST2")
            tableMapping.ColumnMappings.Add("ST3", "ST3")
            tableMapping.ColumnMappings.Add("ST4", "ST4")
            tableMapping.ColumnMappings.Add("STCe", "STCe")
            tableMapping.ColumnMappings.Add("STBo", "STBo")
            tableMapping.ColumnMappings.Add("ST5", "ST5")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Seven slots: 0 has no filter, 1 to 4 are the selects for the four Get methods, and 5
            ' and 6 are the two INSERTs used by InsertAll and InsertParziale.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(6) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_TabRisultati"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' All rows of the erogante, grouped by CodDipendente and in Voce order within each
            ' group.
            Me._commandCollection(1).CommandText = "SELECT * FROM Z_TabRisultati WHERE CodErogante = @CodErogante ORDER BY CodDipendente, Voce"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Rows of one CodDipendente, in Voce order.
            Me._commandCollection(2).CommandText = "SELECT * FROM Z_TabRisultati WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente ORDER BY Voce"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' Adds a Tipo filter to slot 2: only rows whose Tipo is N, C or T, in Voce order.
            ' Every other Tipo value, NULL included, is left out.
            Me._commandCollection(3).CommandText = "SELECT * FROM Z_TabRisultati WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente AND Tipo IN ('N', 'C', 'T') ORDER BY Voce"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            ' Only rows of the pair whose Tipo is X. Unlike slots 2 and 3 there is no ORDER BY, so
            ' the row order is not guaranteed.
            Me._commandCollection(4).CommandText = "SELECT * FROM Z_TabRisultati WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente AND Tipo = 'X'"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            ' Inserts all fifteen columns. Desc is bracketed because DESC is a T-SQL reserved
            ' word; without the brackets the statement does not parse. The parameters below are
            ' added in VALUES order, and InsertAll sets them by index 0 to 14.
            Me._commandCollection(5).CommandText = "INSERT INTO Z_TabRisultati (CodErogante, CodDipendente, Voce, Tipo, [Desc], RV, InIr, ST0, ST1, ST2, ST3, ST4, STCe, STBo, ST5) VALUES (@CodErogante, @CodDipendente, @Voce, @Tipo, @Desc, @RV, @InIr, @ST0, @ST1, @ST2, @ST3, @ST4, @STCe, @STBo, @ST5)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            ' Voce is SmallInt, matching the Short argument, so values outside -32768 to 32767
            ' cannot be passed.
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Voce", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Desc", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RV", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@InIr", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ST0", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ST1", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ST2", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ST3", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ST4", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            ' STCe and STBo are Bit columns, sent from Booleans as 1 or 0.
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@STCe", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@STBo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ST5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(6) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(6).Connection = Me.Connection
            ' Inserts only the first six columns. InIr, the ST columns and ST5 get whatever
            ' default the table defines, or NULL.
            Me._commandCollection(6).CommandText = "INSERT INTO Z_TabRisultati (CodErogante, CodDipendente, Voce, Tipo, [Desc], RV) VALUES (@CodErogante, @CodDipendente, @Voce, @Tipo, @Desc, @RV)"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodDipendente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Voce", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Desc", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RV", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: every result row of the erogante, ordered by CodDipendente and then Voce.
        ''' </summary>
        Public Overridable Overloads Function GetDataByCodErog(ByVal CodErogante As Integer) As AppEro.Z_TabRisultatiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_TabRisultatiDataTable = New AppEro.Z_TabRisultatiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 2: the rows of one CodDipendente, in Voce order.
        ''' </summary>
        Public Overridable Overloads Function GetDataByCodErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As AppEro.Z_TabRisultatiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodDipendente, Integer)
            Dim dataTable As AppEro.Z_TabRisultatiDataTable = New AppEro.Z_TabRisultatiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 3: only Tipo N, C or T rows of the pair, in Voce order.
        ''' </summary>
        Public Overridable Overloads Function GetDataBy2(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As AppEro.Z_TabRisultatiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodDipendente, Integer)
            Dim dataTable As AppEro.Z_TabRisultatiDataTable = New AppEro.Z_TabRisultatiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Slot 4: only Tipo X rows of the pair; the order is not guaranteed.
        ''' </summary>
        Public Overridable Overloads Function GetDataBy3(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As AppEro.Z_TabRisultatiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CodDipendente, Integer)
            Dim dataTable As AppEro.Z_TabRisultatiDataTable = New AppEro.Z_TabRisultatiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Inserts one row through slot 5 and returns the affected-row count, 1 when the insert
        ''' succeeds. If the database rejects the row, a SqlException is raised after the connection
        ''' has been restored.
        ''' </summary>
        Public Overridable Overloads Function InsertAll(ByVal CodErogante As Integer, ByVal CodDipendente As Integer, ByVal Voce As Short, ByVal Tipo As String, ByVal Desc As String, ByVal RV As Decimal, ByVal InIr As String, ByVal ST0 As Decimal, ByVal ST1 As Decimal, ByVal ST2 As Decimal, ByVal ST3 As Decimal, ByVal ST4 As Decimal, ByVal STCe As Boolean, ByVal STBo As Boolean, ByVal ST5 As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(5)
            command.Parameters(0).Value = CType(CodErogante, Integer)
            command.Parameters(1).Value = CType(CodDipendente, Integer)
            command.Parameters(2).Value = CType(Voce, Short)
            ' A Nothing string becomes DBNull.Value, so the column is stored as NULL. Value-type
            ' arguments cannot be Nothing and are always sent as given.
            command.Parameters(3).Value = If(Tipo Is Nothing, CType(Global.System.DBNull.Value, Object), CType(Tipo, Object))
            command.Parameters(4).Value = If(Desc Is Nothing, CType(Global.System.DBNull.Value, Object), CType(Desc, Object))
            command.Parameters(5).Value = CType(RV, Decimal)
            command.Parameters(6).Value = If(InIr Is Nothing, CType(Global.System.DBNull.Value, Object), CType(InIr, Object))
            command.Parameters(7).Value = CType(ST0, Decimal)
            command.Parameters(8).Value = CType(ST1, Decimal)
            command.Parameters(9).Value = CType(ST2, Decimal)
            command.Parameters(10).Value = CType(ST3, Decimal)
            command.Parameters(11).Value = CType(ST4, Decimal)
            command.Parameters(12).Value = CType(STCe, Boolean)
            command.Parameters(13).Value = CType(STBo, Boolean)
            command.Parameters(14).Value = If(ST5 Is Nothing, CType(Global.System.DBNull.Value, Object), CType(ST5, Object))
            ' Saves the state on entry so the Finally block closes only a connection this method
            ' opened.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Integer
            Try
                ' ExecuteNonQuery returns the number of inserted rows.
                returnValue = command.ExecuteNonQuery()
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function

        ''' <summary>
        ''' Slot 6: writes only CodErogante through RV, with the same Nothing-to-NULL rule for Tipo
        ''' and Desc, and returns the affected-row count.
        ''' </summary>
        Public Overridable Overloads Function InsertParziale(ByVal CodErogante As Integer, ByVal CodDipendente As Integer, ByVal Voce As Short, ByVal Tipo As String, ByVal Desc As String, ByVal RV As Decimal) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(6)
            command.Parameters(0).Value = CType(CodErogante, Integer)
            command.Parameters(1).Value = CType(CodDipendente, Integer)
            command.Parameters(2).Value = CType(Voce, Short)
            ' Tipo and Desc are the only reference-type arguments here, so they are the only
            ' values that can become NULL.
            command.Parameters(3).Value = If(Tipo Is Nothing, CType(Global.System.DBNull.Value, Object), CType(Tipo, Object))
            command.Parameters(4).Value = If(Desc Is Nothing, CType(Global.System.DBNull.Value, Object), CType(Desc, Object))
            command.Parameters(5).Value = CType(RV, Decimal)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Integer
            Try
                ' Any database error propagates after the Finally block has put the connection
                ' back in its entry state.
                returnValue = command.ExecuteNonQuery()
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            Return returnValue
        End Function
    End Class

    Partial Public Class vw_OrdinamentoElaboratiTableAdapter

        ''' <summary>
        ''' Maps the view's columns, Nuri through Liv3, onto vw_OrdinamentoElaborati.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "vw_OrdinamentoElaborati"
            tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
            tableMapping.ColumnMappings.Add("Nuri", "Nuri")
            tableMapping.ColumnMappings.Add("NDP1", "NDP1")
            tableMapping.ColumnMappings.Add("NDP2", "NDP2")
            tableMapping.ColumnMappings.Add("NDP3", "NDP3")
            tableMapping.ColumnMappings.Add("Dett", "Dett")
            tableMapping.ColumnMappings.Add("Cres", "Cres")
            tableMapping.ColumnMappings.Add("Liv1", "Liv1")
            tableMapping.ColumnMappings.Add("Liv2", "Liv2")
            tableMapping.ColumnMappings.Add("Liv3", "Liv3")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitCommandCollection()
            ' Two slots: slot 0 reads the whole view, and slot 1 filters by CodErogante and Nuri
            ' for GetData.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM vw_OrdinamentoElaborati"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Selects the view's rows for one CodErogante and one Nuri. Nuri is declared SmallInt,
            ' so GetData takes a Short.
            Me._commandCollection(1).CommandText = "SELECT * FROM vw_OrdinamentoElaborati WHERE CodErogante = @CodErogante AND Nuri = @Nuri"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Nuri", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: a new table with the view rows matching both arguments, which is empty when
        ''' nothing matches.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer, ByVal Nuri As Short) As AppEro.vw_OrdinamentoElaboratiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            ' Nuri goes into parameter 1, after CodErogante, in the order the parameters were
            ' added.
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Nuri, Short)
            Dim dataTable As AppEro.vw_OrdinamentoElaboratiDataTable = New AppEro.vw_OrdinamentoElaboratiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class Z_TabFilialiTableAdapter

        ''' <summary>
        ''' Two slots: 0 reads all of Z_TabFiliali, and 1 filters by CodErogante and backs GetData.
        ''' </summary>
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM Z_TabFiliali"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Every column of the Z_TabFiliali rows for one CodErogante, in no guaranteed order.
            Me._commandCollection(1).CommandText = "SELECT * FROM Z_TabFiliali WHERE CodErogante = @CodErogante"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Slot 1: a new table with that erogante's Z_TabFiliali rows, which is empty when there
        ''' are none.
        ''' </summary>
        Public Overridable Overloads Function GetData(ByVal CodErogante As Integer) As AppEro.Z_TabFilialiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante, Integer)
            Dim dataTable As AppEro.Z_TabFilialiDataTable = New AppEro.Z_TabFilialiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

End Namespace
