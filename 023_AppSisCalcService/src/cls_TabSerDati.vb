''' <summary>
''' Loads the Z_TabSerDati rows for one CodErogante into L_TabSerDati, sorted by IDRi and then IDCo,
''' so rows sharing an IDRi sit together with IDCo ascending. Clearing, reading, defaults and error
''' recording work as in the other CaricaDati loaders.
''' </summary>
Public Class cls_TabSerDati

    Structure T_TabSerDati
        Dim CodErogante As Integer
        Dim IDRi As Integer
        Dim IDCo As Integer
        Dim Deco As String
        Dim Impo As Double
    End Structure

    Public L_TabSerDati As List(Of T_TabSerDati) =
        New List(Of T_TabSerDati)

    Public Sub CaricaDati(ByVal CodErogante As Integer)
        Dim aTabSerDati As T_TabSerDati
        Dim rsFil As SqlClient.SqlDataReader = Nothing
        Dim strSQL As String

        Try
            strSQL = "SELECT * FROM Z_TabSerDati " & _
                "WHERE CodErogante = " & CodErogante & _
                " ORDER BY IDRi, IDCo"

            L_TabSerDati.Clear()
            EseguiSQLRS(strSQL, rsFil, GlobEro.CreateCommand)
            While rsFil.Read()
                aTabSerDati.CodErogante = rsFil("CodErogante")
                aTabSerDati.IDRi = rsFil("IDRi")
                aTabSerDati.IDCo = rsFil("IDCo")
                aTabSerDati.Deco = APWUtility.Nz(rsFil("Deco"), "", True)
                ' Impo uses 0 as its Nz default, while the three Integer keys above are read
                ' directly.
                aTabSerDati.Impo = APWUtility.Nz(rsFil("Impo"), 0, True)
                L_TabSerDati.Add(aTabSerDati)
            End While
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaDati of cls_TabSerDati")
        Finally
            If rsFil IsNot Nothing Then rsFil.Close()
        End Try
    End Sub


End Class
