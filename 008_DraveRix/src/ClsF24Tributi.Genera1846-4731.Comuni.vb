' Builds F24.F24Dati rows from per-cost-centre totals and appends them to F24.ListaTributi.
' InizializzaListaCC must run first, because it fills llTotCC, which every other public method
' here iterates; it keeps either the aggregate total (CodiceCC -1) or the individual cost centres,
' never both. The four Genera methods each turn one TNumDP key into at most one Erario row per
' cost centre. AnalizzaTotalizzatoriComuni nets each centre's DP 849 amounts against the other
' Comuni entries of the same comune. It calls CancellaRestituzioniComuni to zero the entries it
' has consumed, so the same amount is not emitted again later in the pass.
Imports QUARETROEntity
Imports Microsoft.EntityFrameworkCore
Partial Public Class ClsF24Tributi

    ''' <summary>
    ''' Emits one Erario row with tributo "1846" for each cost centre in llTotCC whose TNumDP(1198)
    ''' is non-zero. Centres with zero are skipped, so an empty llTotCC adds nothing.
    ''' </summary>
    Public Sub Genera1846()
        For Each tCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim FD As F24.F24Dati = Nothing
            ' An exact zero produces no row. Any other value, negative included, produces one.
            If tCC.TNumDP(1198) <> 0 Then
                ' The fifth argument is "00/" followed by the last four characters of Anno minus
                ' one, because & binds more loosely than the subtraction: Anno "2024" gives
                ' "00/2023". The sixth argument carries the raw total. The seventh carries it
                ' rounded to two decimals and clamped at zero: 100.456 gives 100.46, while -12.3
                ' gives 0 in the seventh and stays -12.3 in the sixth.
                FD = New F24.F24Dati(Variabili.F24Sezione.Erario,
                                                    String.Empty,
                                                    "1846",
                                                    Mese,
                                                    "00/" & Val(Right(Anno, 4)) - 1,
                                                    tCC.TNumDP(1198),
                                                    IIf(Math.Round(tCC.TNumDP(1198), 2) >= 0, Math.Round(tCC.TNumDP(1198), 2), 0),
                                                    0,
                                                    0,
                                                    0,
                                                    0,
                                                    False,
                                                    False,
                                                    True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
            End If
            ' FD stays Nothing when the guard above is false, so only built rows are appended.
            If Not IsNothing(FD) Then F24.ListaTributi.Add(FD)
        Next
    End Sub

    ''' <summary>
    ''' Same pattern as Genera1846, with TNumDP(909) and tributo "4201". It uses the same
    ''' previous-year "00/yyyy" string, the same rounding and the same clamp at zero.
    ''' </summary>
    Public Sub Genera4201()
        For Each tCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim FD As F24.F24Dati = Nothing
            If tCC.TNumDP(909) <> 0 Then
                FD = New F24.F24Dati(Variabili.F24Sezione.Erario,
                                                    String.Empty,
                                                    "4201",
                                                    Mese,
                                                    "00/" & Val(Right(Anno, 4)) - 1,
                                                    tCC.TNumDP(909),
                                                    IIf(Math.Round(tCC.TNumDP(909), 2) >= 0, Math.Round(tCC.TNumDP(909), 2), 0),
                                                    0,
                                                    0,
                                                    0,
                                                    0,
                                                    False,
                                                    False,
                                                    True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
            End If
            If Not IsNothing(FD) Then F24.ListaTributi.Add(FD)
        Next
    End Sub

    ''' <summary>
    ''' Same pattern with TNumDP(453) and tributo "4730". Unlike the other three Genera methods, it
    ''' passes Anno unchanged as the fifth argument instead of the previous-year "00/yyyy" form.
    ''' </summary>
    Public Sub Genera4730()
        For Each tCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim FD As F24.F24Dati = Nothing
            If tCC.TNumDP(453) <> 0 Then
                FD = New F24.F24Dati(Variabili.F24Sezione.Erario,
                                                    String.Empty,
                                                    "4730",
                                                    Mese,
                                                    Anno,
                                                    tCC.TNumDP(453),
                                                    IIf(Math.Round(tCC.TNumDP(453), 2) >= 0, Math.Round(tCC.TNumDP(453), 2), 0),
                                                    0,
                                                    0,
                                                    0,
                                                    0,
                                                    False,
                                                    False,
                                                    True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
            End If
            If Not IsNothing(FD) Then F24.ListaTributi.Add(FD)
        Next

    End Sub

    ''' <summary>
    ''' Same pattern with TNumDP(452) and tributo "4731", again using the previous-year "00/yyyy"
    ''' string built from Anno.
    ''' </summary>
    Public Sub Genera4731()
        For Each tCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim FD As F24.F24Dati = Nothing
            If tCC.TNumDP(452) <> 0 Then
                FD = New F24.F24Dati(Variabili.F24Sezione.Erario,
                                                    String.Empty,
                                                    "4731",
                                                    Mese,
                                                    "00/" & Val(Right(Anno, 4)) - 1,
                                                    tCC.TNumDP(452),
                                                    IIf(Math.Round(tCC.TNumDP(452), 2) >= 0, Math.Round(tCC.TNumDP(452), 2), 0),
                                                    0,
                                                    0,
                                                    0,
                                                    0,
                                                    False,
                                                    False,
                                                    True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
            End If
            If Not IsNothing(FD) Then F24.ListaTributi.Add(FD)
        Next
    End Sub

    ''' <summary>
    ''' Selects the totals every other method here iterates, so it must be called before them. When
    ''' Parametri.Complessivo is set, only the entries with CodiceCC -1 are kept. Otherwise every
    ''' entry except those is kept.
    ''' </summary>
    Public Sub InizializzaListaCC()
        If Parametri.Complessivo Then
            llTotCC = F24.lTotCC.FindAll(Function(x) x.CodiceCC.Equals(-1))
        Else
            llTotCC = F24.lTotCC.FindAll(Function(x) Not x.CodiceCC.Equals(-1))
        End If
    End Sub

    ''' <summary>
    ''' For each selected cost centre, this works in three passes over RiepComu. First it emits the
    ''' comune "99" DP 849 sum as a single row. Then, for each remaining non-849 entry, it emits a
    ''' row that subtracts the comune's DP 849 sum. Finally it emits any DP 849 amounts that are
    ''' still non-zero as standalone rows. Zeroing entries between passes is what keeps a DP 849
    ''' amount from being used twice.
    ''' </summary>
    Public Sub AnalizzaTotalizzatoriComuni()
        Dim Valore As Double = 0
        Dim Check As Boolean
        Dim tCC As F24.TotalizzatoreCentrodiCosto
        Dim FD As F24.F24Dati
        For Each tCC In llTotCC
            ' Adds up every DP 849 entry for comune "99". If they cancel to zero, nothing is
            ' emitted here and those entries are not cleared, so the last pass may still emit them
            ' one by one.
            Valore = tCC.RiepComu.Where(Function(x) x.DP.Equals(849) And x.CodComune.Equals("99")).Sum(Function(x) x.Valore)
            If Valore <> 0 Then
                ' This row has no tributo and no year. The month is Mese, and the sum goes only in
                ' the ninth argument, with every other amount zero.
                FD = New F24.F24Dati(Variabili.F24Sezione.Comuni, "99", String.Empty, Mese, String.Empty, 0, 0, 0, Valore, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                F24.ListaTributi.Add(FD)
                'Eliminazione dei Comuni [99]
                CancellaRestituzioniComuni(tCC, "99")
            End If

            ' Comune "99" and DP 849 entries are excluded here because the first and last passes
            ' handle them. The Where is re-evaluated lazily, but zeroing Valore does not change
            ' which entries it selects.
            For Each cc As clsComuni.TComuni In tCC.RiepComu.Where(Function(x) Not x.DP.Equals(849) And Not x.CodComune.Equals("99"))
                Valore = 0
                Check = True
                ' Entries already zeroed by CancellaRestituzioniComuni fail this test. So once one
                ' entry of a comune has consumed the DP 849 offset and cleared the comune, the
                ' comune's later entries in this loop emit nothing.
                If cc.Valore <> 0 Then
                    Select Case cc.DP
                        Case 849
                        Case Else
                            ' Valore becomes the DP 849 sum for the same comune, and it is
                            ' subtracted below. For example, cc.Valore 150.00 with a DP 849 sum of
                            ' 40.00 gives 110.00 as the seventh argument and 40.00 as the ninth.
                            Valore = tCC.RiepComu.Where(Function(x) x.CodComune.Equals(cc.CodComune) And x.DP.Equals(849)).Sum(Function(x) x.Valore)
                    End Select
                    ' For these three tributes, no offset is applied and Check is False, so the
                    ' comune is not cleared. Its DP 849 amount then stays available to the
                    ' comune's other entries and to the last pass.
                    Select Case cc.CodTributo
                        Case "3845", "3846", "3795" ' no Conguaglio
                            Valore = 0
                            Check = False
                    End Select
                    ' The DP code chooses the year string and whether a shortfall becomes a
                    ' separate row. DP codes not listed emit nothing and clear nothing.
                    Select Case cc.DP
                        Case 1114
                            ' Plain string comparison of equal-length yyyymm values, so "201506"
                            ' falls to the Else branch and "201507" or later takes this one.
                            If Parametri.Periodo >= "201507" Then
                                ' A difference of zero or more is written under the entry's own
                                ' tributo, with the previous-year "00/yyyy" string.
                                If Math.Round(cc.Valore - Valore, 2) >= 0 Then
                                    FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                        cc.CodComune,
                                                        cc.CodTributo,
                                                        Mese,
                                                        "00/" & Val(Right(Anno, 4)) - 1,
                                                        cc.Valore,
                                                        IIf(Math.Round(cc.Valore - Valore, 2) >= 0, Math.Round(cc.Valore - Valore, 2), 0),
                                                        0,
                                                        Valore,
                                                        0,
                                                        0,
                                                        False,
                                                        False,
                                                        True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                                    F24.ListaTributi.Add(FD)
                                Else
                                    ' When the offset exceeds the entry, the shortfall becomes a
                                    ' "1671" row with no month, holding the absolute difference.
                                    ' For example, cc.Valore 30.00 with a DP 849 sum of 50.00
                                    ' gives 20.00. The ninth argument still carries the full
                                    ' offset.
                                    FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                        cc.CodComune,
                                                        "1671",
                                                        String.Empty,
                                                        "00/" & Val(Right(Anno, 4)) - 1,
                                                        cc.Valore,
                                                        IIf(Math.Abs(Math.Round(cc.Valore - Valore, 2)) >= 0, Math.Abs(Math.Round(cc.Valore - Valore, 2)), 0),
                                                        0,
                                                        Valore,
                                                        0,
                                                        0,
                                                        False,
                                                        False,
                                                        True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                                    F24.ListaTributi.Add(FD)
                                End If
                            Else
                                ' Before 201507 a negative difference is not split out. The
                                ' seventh argument is clamped to 0, and the full offset still goes
                                ' in the ninth.
                                FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                    cc.CodComune,
                                                    cc.CodTributo,
                                                    Mese,
                                                    "00/" & Val(Right(Anno, 4)) - 1,
                                                    cc.Valore,
                                                    IIf(Math.Round(cc.Valore - Valore, 2) >= 0, Math.Round(cc.Valore - Valore, 2), 0),
                                                    0,
                                                    Valore,
                                                    0,
                                                    0,
                                                    False,
                                                    False,
                                                    True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                                F24.ListaTributi.Add(FD)
                            End If
                            ' Clears every entry for this comune, so the DP 849 amount just
                            ' subtracted is not emitted again by the last pass.
                            If Check Then CancellaRestituzioniComuni(tCC, cc.CodComune)
                        ' Same three-way logic as DP 1114, but every branch passes Anno unchanged
                        ' instead of the previous-year string.
                        Case 1177
                            If Parametri.Periodo >= "201507" Then
                                If Math.Round(cc.Valore - Valore, 2) >= 0 Then
                                    FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                        cc.CodComune,
                                                        cc.CodTributo,
                                                        Mese,
                                                        Anno,
                                                        cc.Valore,
                                                        IIf(Math.Round(cc.Valore - Valore, 2) >= 0, Math.Round(cc.Valore - Valore, 2), 0),
                                                        0,
                                                        Valore,
                                                        0,
                                                        0,
                                                        False,
                                                        False,
                                                        True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                                    F24.ListaTributi.Add(FD)
                                Else
                                    ' Shortfall row for DP 1177, again using tributo "1671", an
                                    ' empty month, the absolute difference and Anno unchanged.
                                    FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                        cc.CodComune,
                                                        "1671",
                                                        String.Empty,
                                                        Anno,
                                                        cc.Valore,
                                                        IIf(Math.Abs(Math.Round(cc.Valore - Valore, 2)) >= 0, Math.Abs(Math.Round(cc.Valore - Valore, 2)), 0),
                                                        0,
                                                        Valore,
                                                        0,
                                                        0,
                                                        False,
                                                        False,
                                                        True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                                    F24.ListaTributi.Add(FD)
                                End If
                            Else
                                FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                    cc.CodComune,
                                                    cc.CodTributo,
                                                    Mese,
                                                    Anno,
                                                    cc.Valore,
                                                    IIf(Math.Round(cc.Valore - Valore, 2) >= 0, Math.Round(cc.Valore - Valore, 2), 0),
                                                    0,
                                                    Valore,
                                                    0,
                                                    0,
                                                    False,
                                                    False,
                                                    True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                                F24.ListaTributi.Add(FD)
                            End If
                            If Check Then CancellaRestituzioniComuni(tCC, cc.CodComune)
                        ' No period check here, so a negative difference is always clamped to 0 in
                        ' the seventh argument. The year is the previous-year "00/yyyy" string.
                        Case 850, 1034, 1038, 1212
                            FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                cc.CodComune,
                                                cc.CodTributo,
                                                Mese,
                                                "00/" & Val(Right(Anno, 4)) - 1,
                                                cc.Valore,
                                                IIf(Math.Round(cc.Valore - Valore, 2) >= 0, Math.Round(cc.Valore - Valore, 2), 0),
                                                0,
                                                Valore,
                                                0,
                                                0,
                                                False,
                                                False,
                                                True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                            F24.ListaTributi.Add(FD)
                            If Check Then CancellaRestituzioniComuni(tCC, cc.CodComune)
                        ' Like the previous case, except the year string uses the current year:
                        ' Anno "2024" gives "00/2024".
                        Case 1035, 1241, 1300
                            FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                cc.CodComune,
                                                cc.CodTributo,
                                                Mese,
                                                "00/" & Val(Right(Anno, 4)),
                                                cc.Valore,
                                                IIf(Math.Round(cc.Valore - Valore, 2) >= 0, Math.Round(cc.Valore - Valore, 2), 0),
                                                0,
                                                Valore,
                                                0,
                                                0,
                                                False,
                                                False,
                                                True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                            F24.ListaTributi.Add(FD)
                            If Check Then CancellaRestituzioniComuni(tCC, cc.CodComune)
                        ' Same structure as DP 1177: unchanged Anno, and a "1671" shortfall row
                        ' from 201507 onward.
                        Case 1244
                            If Parametri.Periodo >= "201507" Then
                                If Math.Round(cc.Valore - Valore, 2) >= 0 Then
                                    FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                        cc.CodComune,
                                                        cc.CodTributo,
                                                        Mese,
                                                        Anno,
                                                        cc.Valore,
                                                        IIf(Math.Round(cc.Valore - Valore, 2) >= 0, Math.Round(cc.Valore - Valore, 2), 0),
                                                        0,
                                                        Valore,
                                                        0,
                                                        0,
                                                        False,
                                                        False,
                                                        True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                                    F24.ListaTributi.Add(FD)
                                Else
                                    FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                        cc.CodComune,
                                                        "1671",
                                                        String.Empty,
                                                        Anno,
                                                        cc.Valore,
                                                        IIf(Math.Abs(Math.Round(cc.Valore - Valore, 2)) >= 0, Math.Abs(Math.Round(cc.Valore - Valore, 2)), 0),
                                                        0,
                                                        Valore,
                                                        0,
                                                        0,
                                                        False,
                                                        False,
                                                        True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                                    F24.ListaTributi.Add(FD)
                                End If
                            Else
                                FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                    cc.CodComune,
                                                    cc.CodTributo,
                                                    Mese,
                                                    Anno,
                                                    cc.Valore,
                                                    IIf(Math.Round(cc.Valore - Valore, 2) >= 0, Math.Round(cc.Valore - Valore, 2), 0),
                                                    0,
                                                    Valore,
                                                    0,
                                                    0,
                                                    False,
                                                    False,
                                                    True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                                F24.ListaTributi.Add(FD)
                            End If
                            If Check Then CancellaRestituzioniComuni(tCC, cc.CodComune)

                        ' These DP codes produce a row only from 201507 onward. Earlier periods
                        ' emit nothing and do not clear the comune, so its DP 849 amount is left
                        ' for later entries or the last pass.
                        Case 2052, 2056
                            If Parametri.Periodo >= "201507" Then
                                ' This row has an empty month and the previous-year string. The
                                ' sixth and seventh arguments are zero, the clamped difference
                                ' goes in the eighth, and the offset itself is not passed.
                                FD = New F24.F24Dati(Variabili.F24Sezione.Comuni,
                                                    cc.CodComune,
                                                    cc.CodTributo,
                                                    String.Empty,
                                                    "00/" & Val(Right(Anno, 4)) - 1,
                                                    0,
                                                    0,
                                                    IIf(Math.Round(cc.Valore - Valore, 2) >= 0, Math.Round(cc.Valore - Valore, 2), 0),
                                                    0,
                                                    0,
                                                    0,
                                                    False,
                                                    False,
                                                    True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                                F24.ListaTributi.Add(FD)
                                If Check Then CancellaRestituzioniComuni(tCC, cc.CodComune)
                            End If
                        ' DP codes not listed above emit no row and leave the comune's entries
                        ' untouched.
                        Case Else
                    End Select
                End If
            Next

            ' This pass covers DP 849 entries of every comune, "99" included, that are still
            ' non-zero because no earlier step cleared them.
            For Each cc As clsComuni.TComuni In tCC.RiepComu.Where(Function(x) x.DP.Equals(849))
                Valore = cc.Valore
                If Valore <> 0 Then
                    ' Each leftover amount becomes its own row with no tributo and no year, and
                    ' the amount goes in the ninth argument, the same layout as the comune "99"
                    ' row.
                    FD = New F24.F24Dati(Variabili.F24Sezione.Comuni, cc.CodComune, String.Empty, Mese, String.Empty, 0, 0, 0, Valore, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = tCC.CodiceCC}
                    F24.ListaTributi.Add(FD)
                    ' Zeroing the entry after it is emitted keeps a repeated call for the same
                    ' totals from emitting it again.
                    cc.Valore = 0
                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' Sets Valore to 0 on every RiepComu entry of the given comune, whatever its DP. This includes
    ''' the entry being processed and any entries not yet visited.
    ''' </summary>
    Private Sub CancellaRestituzioniComuni(tCC As F24.TotalizzatoreCentrodiCosto, CodComune As String)
        Dim lcc As List(Of clsComuni.TComuni)
        ' ToList takes a snapshot of the matching entries, so the ForEach below does not run while
        ' RiepComu is being enumerated.
        lcc = tCC.RiepComu.Where(Function(x) x.CodComune.Equals(CodComune)).ToList
        lcc.ForEach(Sub(x) x.Valore = 0)
    End Sub
End Class
