' The typed DataSet DataSet1 (no .xsd and no piece of it exists in this part): the tables and adapters that
' frmAddAttivitaSvolta (activity list with a blank entry), frmFicFatture (product groups) and frmMonitor (the client
' pushed to FattureInCloud) bind and fill. Columns from the bindings and the code that reads them.
Imports System.Data.SqlClient

Partial Public Class DataSet1
    Inherits DataSet

    Public ReadOnly Property GF_Attivita As New GF_AttivitaDataTable
    Public ReadOnly Property GF_RaggruppaProdotti As New GF_RaggruppaProdottiDataTable

    Public Sub New()
        Tables.Add(GF_Attivita)
        Tables.Add(GF_RaggruppaProdotti)
    End Sub

    Public Class GF_AttivitaDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("GF_Attivita")
            Columns.Add("ID", GetType(Integer))
            Columns.Add("Descrizione", GetType(String))
            Columns.Add("Prezzo", GetType(Double))
            Columns.Add("isPeriodo", GetType(Boolean))
        End Sub
    End Class

    Public Class GF_RaggruppaProdottiDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("GF_RaggruppaProdotti")
            Columns.Add("ID", GetType(Integer))
            Columns.Add("Prodotto", GetType(String))
            Columns.Add("Descrizione", GetType(String))
        End Sub
    End Class

    Public Class G_AnaErogDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("G_AnaErog")
        End Sub
    End Class
End Class

Namespace DataSet1TableAdapters

    Partial Public Class GF_AttivitaTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True
        Public ReadOnly Property Connection As New SqlConnection

        ' The activities that are not a percentage, after a blank entry.
        Public Function FillWithBlank(ByVal dataTable As DataSet1.GF_AttivitaDataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Return New SqlDataAdapter("SELECT 0 as ID, ' ' as Descrizione, null as Prezzo, 0 as isPeriodo UNION SELECT ID, Descrizione, Prezzo, isPeriodo FROM dbo.GF_Attivita WHERE ISNULL(isPercentuale, 0) <> 1", Connection).Fill(dataTable)
        End Function
    End Class

    Partial Public Class GF_RaggruppaProdottiTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True
        Public ReadOnly Property Connection As New SqlConnection

        Public Function Fill(ByVal dataTable As DataSet1.GF_RaggruppaProdottiDataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Return New SqlDataAdapter("SELECT ID, Prodotto, Descrizione FROM GF_RaggruppaProdotti ORDER BY Prodotto", Connection).Fill(dataTable)
        End Function
    End Class

    Partial Public Class G_AnaErogTableAdapter
        Inherits System.ComponentModel.Component

        Public ReadOnly Property Connection As New SqlConnection

        ' The employer's master data, read from the company archive through the general database's connection.
        Public Function GetDataByCodErogante(ByVal CodErogante As Integer) As DataSet1.G_AnaErogDataTable
            Dim dataTable As New DataSet1.G_AnaErogDataTable
            Dim da As New SqlDataAdapter("SELECT * FROM APWCORRENTE.dbo.G_AnaErog WHERE CodErogante = @CodErogante", Connection)
            da.SelectCommand.Parameters.AddWithValue("@CodErogante", CodErogante)
            da.Fill(dataTable)
            Return dataTable
        End Function
    End Class

End Namespace
