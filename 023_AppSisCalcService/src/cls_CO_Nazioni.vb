''' <summary>
''' Reads the whole CO_Nazioni table through the GlobGen connection into L_CO_Nazioni, ordered by
''' Cod_Cittadinanza. Each CaricaDati call clears the list first, so the list holds only the latest
''' load. On a failure, the message goes to Costanti_VarGlob.ListaErrori and the list keeps the rows
''' read before the error.
''' </summary>
Public Class cls_CO_Nazioni
    Public Structure T_CO_Nazioni
        Dim Cod_Cittadinanza As String
        Dim Cod_MF As String
        Dim Des_Nazione As String
        Dim Des_Nazionalita As String
        Dim FLG_UE As String
        Dim Cod770 As String
    End Structure

    Public L_CO_Nazioni As List(Of T_CO_Nazioni)

    Public Sub New()
        L_CO_Nazioni = New List(Of T_CO_Nazioni)
    End Sub

    Public Sub CaricaDati()
        Dim Tmp As T_CO_Nazioni
        Dim rsTB1 As SqlClient.SqlDataReader = Nothing

        Try
            Dim StrSQL As String
            StrSQL = "SELECT * FROM CO_Nazioni ORDER BY Cod_Cittadinanza"
            L_CO_Nazioni.Clear()
            mdlUtilDatabase.EseguiSQLRS(StrSQL, rsTB1, GlobGen.CreateCommand())

            Do While (rsTB1.Read())
                ' Cod_Cittadinanza is assigned without an Nz default, unlike the other columns.
                Tmp.Cod_Cittadinanza = rsTB1("Cod_Cittadinanza")
                Tmp.Cod_MF = APWUtility.Utilità.Nz(rsTB1("Cod_MF"), "", True)
                Tmp.Des_Nazione = APWUtility.Utilità.Nz(rsTB1("Des_Nazione"), "", True)
                ' The column name carries an accented à, while the field it fills does not.
                Tmp.Des_Nazionalita = APWUtility.Utilità.Nz(rsTB1("Des_Nazionalità"), "", True)
                Tmp.FLG_UE = APWUtility.Utilità.Nz(rsTB1("FLG_UE"), "", True)
                Tmp.Cod770 = APWUtility.Utilità.Nz(rsTB1("Cod770"), "", True)

                L_CO_Nazioni.Add(Tmp)
            Loop
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CaricaDati of cls_CO_Nazioni")
        Finally
            If rsTB1 IsNot Nothing Then rsTB1.Close()
        End Try
    End Sub
End Class
