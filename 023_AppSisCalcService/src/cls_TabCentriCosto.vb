' Loads the cost centres of one Erogante from z_TabCentriCosto into L_TabCentriCosto in IDCent
' order. It reads through a data reader on GlobEro, trims text and maps nulls to "" or False with
' Nz.
Imports APWUtility
Imports APWUtility.Utilità


Public Class cls_TabCentriCosto

    Public Structure T_TabCentriCosto
        Dim CodErogante As Integer
        Dim IDCent As Integer
        Dim Decc As String
        Dim Turni As Boolean
    End Structure

    Public L_TabCentriCosto As New List(Of T_TabCentriCosto)

    Public Sub CaricaDati(ByVal CodErogante As Integer)
        Dim ThisSC As T_TabCentriCosto
        Dim SqlDR As SqlClient.SqlDataReader = Nothing

        Try

            Dim sSQL As String
            sSQL = "SELECT * FROM z_TabCentriCosto " & _
                    " WHERE CodErogante = " & CodErogante & _
                    " ORDER BY IDCent"

            ' The list is cleared first, so after an error it holds only the rows read before the
            ' failure. The error goes to ListaErrori and is not thrown.
            L_TabCentriCosto.Clear()
            EseguiSQLRS(sSQL, SqlDR, GlobEro.CreateCommand)
            Do While SqlDR.Read
                ThisSC.CodErogante = SqlDR("CodErogante")
                ThisSC.IDCent = SqlDR("IDCent")
                ThisSC.Decc = Trim(Nz(SqlDR("Decc"), "", True))
                ThisSC.Turni = Nz(SqlDR("Turni"), False, True)

                L_TabCentriCosto.Add(ThisSC)
            Loop

        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaDati of cls_TabCentriCosto")
        Finally
            ' The reader is closed here even when the query or a row conversion fails.
            If SqlDR IsNot Nothing Then SqlDR.Close()
        End Try

    End Sub
End Class
