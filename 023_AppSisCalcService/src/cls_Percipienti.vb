''' <summary>
''' Collects into L_CodDipendente, at construction, the codes of the employees of one erogante whose
''' Cofi equals CodFisc and whose Z_NumDP_Ela row has CodDP 1065 with ValoreDP 1.
''' </summary>
Public Class cls_Percipienti
    Public L_CodDipendente As New List(Of Integer)

    Public Sub New(CodErogante As Integer, CodFisc As String)
        Try
            Dim LocDBRead As SqlClient.SqlDataReader = Nothing

            L_CodDipendente.Clear()

            ' Single quotes in CodFisc are doubled so that a code containing an apostrophe stays
            ' inside the SQL string literal.
            EseguiSQLRS("SELECT Z_AnaDP.CodDipendente" _
                        & " FROM Z_AnaDP INNER JOIN" _
                        & " Z_NumDP_Ela ON Z_AnaDP.CodErogante = Z_NumDP_Ela.CodErogante AND Z_AnaDP.CodDipendente = Z_NumDP_Ela.CodDipendente" _
                        & " WHERE (Z_NumDP_Ela.CodDP = 1065) AND (Z_NumDP_Ela.ValoreDP = 1) AND (Z_AnaDP.CodErogante = " & CodErogante & ") AND" _
                        & " (Z_AnaDP.Cofi = '" & Replace(CodFisc, "'", "''") & "')",
                        LocDBRead,
                        GlobEro.CreateCommand)

            Do While LocDBRead.Read
                L_CodDipendente.Add(LocDBRead("CodDipendente"))
            Loop

            LocDBRead.Close()
        Catch ex As Exception
            ' Errors are logged in ListaErrori rather than thrown, so construction still succeeds
            ' with whatever codes were read.
            ListaErrori.Add(ex.Message & " in cls_Percipienti_New")
        End Try
    End Sub
End Class
