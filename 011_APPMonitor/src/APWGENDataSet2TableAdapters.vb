' The TableAdapters of APWGENDataSet2 (its designer holds the dataset alone): the finished jobs still to announce to
' the user (frmMonitor.Avvisi) and the progress rows of one job in one archive (frmLogDettaglio).
Imports System.Data.SqlClient

Namespace APWGENDataSet2TableAdapters

    Partial Public Class vw_Y_ChiamateServerTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' Two adapters read monitoring views with parameterized SQL. GetData returns a new table
        ''' of one user's rows flagged AvvisaMonitor = 1, while FillByCodSessioneDB fills a table
        ''' the caller supplies with one session's rows from one archive. Each call builds its own
        ''' SqlDataAdapter on the adapter's Connection.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True
        Public ReadOnly Property Connection As New SqlConnection

        Public Function GetData(ByVal IDutente As Integer) As APWGENDataSet2.vw_Y_ChiamateServerDataTable
            Dim dataTable As New APWGENDataSet2.vw_Y_ChiamateServerDataTable
            ' Ordering by Stato keeps rows with the same state together in the returned table.
            Dim da As New SqlDataAdapter("SELECT CodiceSessione, Attivita, Stato, TStato, AvvisaMonitor, Parametri, ElencoErog FROM vw_Y_ChiamateServer WHERE (AvvisaMonitor = 1) AND IDutente = @IDutente ORDER BY Stato", Connection)
            da.SelectCommand.Parameters.AddWithValue("@IDutente", IDutente)
            da.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class vw_Y_MonitorAllTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True
        Public ReadOnly Property Connection As New SqlConnection

        Public Function FillByCodSessioneDB(ByVal dataTable As APWGENDataSet2.vw_Y_MonitorAllDataTable, ByVal codSessione As Guid, ByVal DB As String) As Integer
            ' With ClearBeforeFill False, new rows are added to those already in the table.
            If ClearBeforeFill Then dataTable.Clear()
            ' WHERE sees the view's raw DB column, not the alias, so @DB must be a code such as
            ' 'APWCUD', which comes back as 'CU/770'. Unlisted codes come back NULL.
            Dim da As New SqlDataAdapter("SELECT CodDipendente, CodErogante, DataStato AS Data_Out, CONVERT(TIME(0), DataStato) AS Time_Out, DescrizioneStato, ID, Stato, CoNo, Debr, TStato, CASE DB WHEN 'APWCORRENTE' THEN 'CORRENTE' WHEN 'APWCUD' THEN 'CU/770' WHEN 'APWTMP' THEN 'TEMPORANEO' WHEN 'APWSTORICO' THEN 'STORICO' END AS DB, CodiceSessione FROM vw_Y_MonitorAll WHERE CodiceSessione = @CodSessione AND DB = @DB", Connection)
            da.SelectCommand.Parameters.AddWithValue("@CodSessione", codSessione)
            da.SelectCommand.Parameters.AddWithValue("@DB", DB)
            ' Returns the number of rows Fill added.
            Return da.Fill(dataTable)
        End Function
    End Class

End Namespace
