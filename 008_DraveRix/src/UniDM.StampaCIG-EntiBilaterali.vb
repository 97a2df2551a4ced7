' Both procedures add post-print adjustment rows to the temporary print table through
' ClsStampeTemporanee, under section 99 for the given payer code and ordering key, and set a
' FlagStampa entry when they write. StampaCIG reads the current user's model-18, level-4 temporary
' rows, groups them by Tmp002 and writes one type-1 row per group with the summed N04 and N05.
' InserisciEntiBilaterali writes one type-8 row whose description comes from code table 315.
Imports EvmeLin
Imports EvmeLin.Models
Imports MiriMex
Imports MiriMex.Models
Imports ClosedXML.Excel
Imports FeniceUCCore
Imports FENRegistroEventiCore
Imports Microsoft.EntityFrameworkCore
Partial Public Module UniDM

#Region "rettifiche post stampa"

    Private Sub StampaCIG(CodErogante As Integer, Ordinamento As String)
        Dim ClsStTmp As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        Dim CostoVolante As Double = 0
        Dim CostoBusta As Double = 0
        Try
            Using ctx As New APWGENContext(Parametri.ConnStringGen)
                Dim lClassi = (From x In ctx.WTmpStampas
                                   Where
                                       x.Idutente.Equals(Parametri.IDUtente) _
                                       And x.Modello.Equals(18) _
                                       And x.CodErogante.Equals(CodErogante) _
                                       And x.Livello1.Equals("4") _
                                       And x.Livello2.Equals(Ordinamento) _
                                       And (x.Livello3.Equals("1") Or x.Livello3.Equals("2"))).ToList
                If lClassi.Any Then
                    ' Rows sharing a Tmp002 value collapse into one output row; for example, two
                    ' rows with N04 of 1.5 and 2 give CostoVolante 3.5.
                    For Each gr In lClassi.GroupBy(Function(x) x.Tmp002)
                        FlagStampa(2) = True
                        ' Totals are reset for each group so sums do not carry over from the
                        ' previous group.
                        CostoVolante = 0
                        CostoBusta = 0
                        For Each rec As WTmpStampa In gr
                            CostoVolante += rec.N04
                            CostoBusta += rec.N05
                        Next
                        ' The text key comes from the group's first row, with null mapped to an
                        ' empty string. The two totals fill the fourth and fifth numeric slots,
                        ' and the first three are zero.
                        ClsStTmp.InserisciRecord(CodErogante, 0, 99, 1, {String.Empty, Ordinamento}.ToList, {CStr(Nz(gr(0).Tmp002, "", True))}.ToList, {0, 0, 0, CostoVolante, CostoBusta}.ToList, {False}.ToList)
                    Next
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub


    Private Sub InserisciEntiBilaterali(CodErogante As Integer, valore As Double, Ordinamento As String, Causale As String)
        ' ent_TIPO = 8
        Dim ClsStTmp As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        Dim descr As String = String.Empty
        Try

            ' A zero or negative amount writes nothing and leaves FlagStampa(4) unchanged.
            If valore > 0 Then
                FlagStampa(4) = True
                Using ctx As New APWGENContext(Parametri.ConnStringGen)
                    Dim lDescr = (From x In ctx.M300Trascodificas Where x.Tabella.Equals(315) And x.Codice.Equals(Causale)).ToList
                    If lDescr.Any Then
                        ' Only the first matching entry is used, cut to 100 characters. If the
                        ' causale is not in table 315, descr stays empty.
                        descr = Left(CStr(Nz(lDescr(0).Descrizione, "", True)), 100)
                    End If
                End Using
                ' The causale goes in the first text slot and the description in the seventh. The
                ' amount is rounded to two decimals in the fifth numeric slot.
                ClsStTmp.InserisciRecord(CodErogante, 0, 99, 8, {String.Empty, Ordinamento}.ToList, {Causale, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, descr}.ToList, {0, 0, 0, 0, Arrotonda(valore, 2)}.ToList, Nothing)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Module
