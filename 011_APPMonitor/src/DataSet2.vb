' The typed DataSet DataSet2 (no .xsd and no piece of it exists in this part): the employers that frmAddAttivitaSvolta
' offers, after a blank entry. Columns from the combo's bindings (sErogante, CodErogante).
Imports System.Data.SqlClient

Partial Public Class DataSet2
    Inherits DataSet

    Public ReadOnly Property ErogantiDisponibili As New ErogantiDisponibiliDataTable

    Public Sub New()
        Tables.Add(ErogantiDisponibili)
    End Sub

    Public Class ErogantiDisponibiliDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("ErogantiDisponibili")
            Columns.Add("sErogante", GetType(String))
            Columns.Add("CodErogante", GetType(Integer))
        End Sub
    End Class
End Class

Namespace DataSet2TableAdapters

    Partial Public Class ErogantiDisponibiliTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True
        Public ReadOnly Property Connection As New SqlConnection

        ' The employers the user is not barred from (A_UtentiEroganti), as APWGEN_GF's ErogantiDisponibili lists them.
        Public Function FillWithBlank(ByVal dataTable As DataSet2.ErogantiDisponibiliDataTable, ByVal IdUtente As Integer) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Dim da As New SqlDataAdapter("SELECT ' ' as sErogante, 0 as CodErogante UNION ALL SELECT APWCORRENTE.dbo.G_AnaErog.Debr AS sErogante, APWCORRENTE.dbo.G_AnaErog.CodErogante FROM APWCORRENTE.dbo.G_AnaErog WHERE CodErogante NOT IN (SELECT CodErogante FROM A_UtentiEroganti WHERE IdUtente = @IdUtente) AND Debr <> '' ORDER BY sErogante ASC", Connection)
            da.SelectCommand.Parameters.AddWithValue("@IdUtente", IdUtente)
            Return da.Fill(dataTable)
        End Function
    End Class

End Namespace
