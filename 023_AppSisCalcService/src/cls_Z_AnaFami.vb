''' <summary>
''' Loads the Z_AnaFami rows for one CodErogante and CodDipendente pair into L_AnaFami and returns
''' that same list. Besides copying columns, CaricaDati derives DataNascita as a yyyyMMdd integer
''' from characters 6 to 10 of CoFi. The query has no ORDER BY, so list order is whatever the
''' database returns.
''' </summary>
Public Class cls_Z_AnaFami

    Structure T_AnaFami
        Dim Progr As Integer
        Dim C1 As Integer
        Dim C2 As Integer
        Dim C3 As Integer
        Dim CoFi As String
        Dim Mesi As Integer
        Dim Min3 As Integer
        Dim Perc As Integer
        Dim Codi As String
        Dim Affi As String
        Dim MesiDetraz1 As Integer
        Dim MesiDetraz2 As Integer
        Dim DataNascita As Integer
    End Structure

    Public L_AnaFami As List(Of T_AnaFami) =
        New List(Of T_AnaFami)

    ''' <summary>
    ''' Returns the class's own list rather than a new one, so the result is cleared and refilled by
    ''' the next call.
    ''' </summary>
    Public Function CaricaDati(ByVal CodErogante As Int32, _
                        ByVal CodDipendente As Int32) As List(Of T_AnaFami)

        Dim aFam As cls_Z_AnaFami.T_AnaFami
        Dim strCoFi As String
        Dim rsFil As SqlClient.SqlDataReader = Nothing
        Dim strSQL As String

        Try
            strSQL = "SELECT * FROM Z_AnaFami " & _
                " WHERE CodErogante = " & CodErogante & _
                " AND CodDipendente = " & CodDipendente

            L_AnaFami.Clear()
            EseguiSQLRS(strSQL, rsFil, GlobEro.CreateCommand)
            While rsFil.Read()
                aFam.Progr = rsFil("Progr")
                aFam.C1 = APWUtility.Nz(rsFil("C1"), 0, True)
                aFam.C2 = APWUtility.Nz(rsFil("C2"), 0, True)
                aFam.C3 = APWUtility.Nz(rsFil("C3"), 0, True)
                aFam.CoFi = APWUtility.Nz(rsFil("CoFi"), "", True)
                aFam.Mesi = APWUtility.Nz(rsFil("Mesi"), 0, True)
                aFam.Min3 = APWUtility.Nz(rsFil("Min3"), 0, True)
                aFam.Perc = APWUtility.Nz(rsFil("Perc"), 0, True)
                aFam.Codi = APWUtility.Nz(rsFil("Codi"), "", True)
                aFam.Affi = APWUtility.Nz(rsFil("Affi"), "", True)
                aFam.MesiDetraz1 = APWUtility.Nz(rsFil("MesiDetraz1"), 0, True)
                aFam.MesiDetraz2 = APWUtility.Nz(rsFil("MesiDetraz2"), 0, True)

                ' Year: characters 6 and 7 are compared as text with the current two-digit year; a
                ' greater value gives 19xx, otherwise 20xx. Example: "85E52" at positions 6 to 10
                ' gives "1985" while the current year's digits are lower.
                strCoFi = aFam.CoFi.Substring(6, 2)
                If strCoFi > Format(Now, "yy") Then
                    strCoFi = "19" & strCoFi
                Else
                    strCoFi = "20" & strCoFi
                End If
                ' Month: the letter's position in the string plus one, so E gives "05"; a letter
                ' not in the string gives IndexOf -1, hence "00".
                strCoFi &= Format("ABCDEHLMPRST".IndexOf(aFam.CoFi.Substring(8, 1).ToUpper()) + 1, "00")
                ' Day: the two digits Mod 40, so 52 gives 12 and 12 stays 12; the example yields
                ' "19850512".
                strCoFi += Format(CInt(aFam.CoFi.Substring(9, 2)) Mod 40, "00")
                ' The text is converted implicitly to Integer; a CoFi shorter than 11 characters,
                ' or with non-digit day characters, makes Substring or CInt throw and ends the
                ' whole load.
                aFam.DataNascita = strCoFi

                L_AnaFami.Add(aFam)
            End While
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaDati of cls_Z_AnaFami")
        Finally
            If rsFil IsNot Nothing Then rsFil.Close()
        End Try

        Return L_AnaFami

    End Function

End Class
