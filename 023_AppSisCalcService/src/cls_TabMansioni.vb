''' <summary>
''' Loads the Z_TabMansioni rows for one CodErogante, ordered by IDMans, into the public list
''' L_TabMansioni using the same steps as the other loaders: clear the list, run the query through
''' EseguiSQLRS, copy each column to the same-named field, record any exception in ListaErrori, and
''' close the reader in Finally.
''' </summary>
Public Class cls_TabMansioni

    Structure T_TabMansioni
        Dim CodErogante As Integer
        Dim IDMans As Integer
        Dim DeMa As String
        Dim CodEnpals As String
        Dim Livello As String
        Dim Minimo As Double
        Dim CodCont As String
        Dim DescEnpals As String
        Dim Categoria As String
        Dim Cod_Livello As String
    End Structure

    Public L_TabMansioni As List(Of T_TabMansioni) =
        New List(Of T_TabMansioni)

    Public Sub CaricaDati(ByVal CodErogante As Integer)
        Dim aTabMansioni As T_TabMansioni
        Dim rsFil As SqlClient.SqlDataReader = Nothing
        Dim strSQL As String

        Try
            strSQL = "SELECT * FROM Z_TabMansioni WHERE CodErogante = " & CodErogante & " ORDER BY IDMans"

            L_TabMansioni.Clear()
            EseguiSQLRS(strSQL, rsFil, GlobEro.CreateCommand)
            While rsFil.Read()
                aTabMansioni.CodErogante = rsFil("CodErogante")
                ' CodErogante and IDMans skip Nz, so a NULL in either raises an exception and the
                ' list keeps only the earlier rows.
                aTabMansioni.IDMans = rsFil("IDMans")
                aTabMansioni.DeMa = APWUtility.Nz(rsFil("DeMa"), "", True)
                aTabMansioni.CodEnpals = APWUtility.Nz(rsFil("CodEnpals"), "", True)
                aTabMansioni.Livello = APWUtility.Nz(rsFil("Livello"), "", True)
                ' Minimo is a Double; the integer default 0 becomes 0.0 on assignment.
                aTabMansioni.Minimo = APWUtility.Nz(rsFil("Minimo"), 0, True)
                aTabMansioni.CodCont = APWUtility.Nz(rsFil("CodCont"), "", True)
                aTabMansioni.DescEnpals = APWUtility.Nz(rsFil("DescEnpals"), "", True)
                aTabMansioni.Categoria = APWUtility.Nz(rsFil("Categoria"), "", True)
                aTabMansioni.Cod_Livello = APWUtility.Nz(rsFil("Cod_Livello"), "", True)
                L_TabMansioni.Add(aTabMansioni)
            End While
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaDati of cls_TabMansioni")
        Finally
            If rsFil IsNot Nothing Then rsFil.Close()
        End Try
    End Sub

End Class
