' The table adapter of DataSetIndirizzi (its designer code is lost): an employee's address history.
Imports System.Data.SqlClient

Namespace DataSetIndirizziTableAdapters

    Public Class vw_AnaIndirizziTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As DataSetIndirizzi.vw_AnaIndirizziDataTable, ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As Integer
            ' This reads the address rows of one employee of one employer. Newest DataInizio comes
            ' first, so the first row holds the latest start.
            Return Riempi(dataTable, "SELECT CodErogante, CodDipendente, DataInizio, DataFine, Indd, Cmre, Pvre, Capd, Coco, Blocco FROM vw_AnaIndirizzi" &
                " WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente ORDER BY DataInizio DESC",
                New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@CodDipendente", CodDipendente))
        End Function
    End Class

End Namespace
