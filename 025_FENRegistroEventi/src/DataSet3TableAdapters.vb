' The table adapters of DataSet3 that the event-log form fills its user and event filters with.
Imports System.Data.SqlClient

Namespace DataSet3TableAdapters

    Partial Public Class vw_UtentiTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' By default the table is emptied before each Fill, so the rows are replaced rather than
        ''' appended.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True
        ''' <summary>
        ''' The reference is read-only, but its ConnectionString is not set here. The caller sets it
        ''' on this same object before calling Fill.
        ''' </summary>
        Public ReadOnly Property Connection As New SqlConnection

        Public Function Fill(ByVal dataTable As DataSet3.vw_UtentiDataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            ' SqlDataAdapter.Fill opens a closed connection and closes it again afterwards. It
            ' returns the number of rows added.
            Return New SqlDataAdapter("SELECT IdUtente, UserName FROM vw_Utenti", Connection).Fill(dataTable)
        End Function
    End Class

    Partial Public Class E_EventiTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True
        Public ReadOnly Property Connection As New SqlConnection

        Public Function Fill(ByVal dataTable As DataSet3.E_EventiDataTable) As Integer
            ' This works the same way as vw_UtentiTableAdapter.Fill, but over the E_Eventi table.
            If ClearBeforeFill Then dataTable.Clear()
            Return New SqlDataAdapter("SELECT Evento, IDevento FROM E_Eventi", Connection).Fill(dataTable)
        End Function
    End Class

End Namespace
