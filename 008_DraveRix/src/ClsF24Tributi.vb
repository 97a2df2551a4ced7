' Builds the Erario-section lines of an F24 tax-payment form, one Genera method per tax code, by
' reading per-cost-center totals from llTotCC and appending F24Dati entries to F24.ListaTributi.
' The constructor stores the parameters and derives the month and year text from the YYYYMM
' period. Each Genera method walks every cost-center total, picks its rules by comparing the
' period string with fixed cut-over periods, and reads amounts by numeric key through TNumDP. From
' 201507, Genera1001, 1002, 1012, 1013 and 1004 do not emit a line for a non-positive net; they
' add it to the shared m1627 accumulator instead. Genera1627 turns that accumulator into one line,
' so it must run after them. Entries land in the list in the order the generators are called.
Imports QUARETROEntity
Imports QUARETROEntityExt
Imports MiriMex
Imports Microsoft.EntityFrameworkCore
Imports Microsoft.VisualBasic.FileIO

Partial Public Class ClsF24Tributi
    Private Parametri As SParametri
    ''' <summary>
    ''' Running sum of nets the generators could not emit as payable lines. Only zero or negative
    ''' values are added, so it stays zero or negative. Genera1627 emits it and resets it to 0.
    ''' </summary>
    Private m1627 As Double = 0

    Private Anno, Mese As String

    ''' <summary>
    ''' Iterated by every Genera method but not set by the constructor. It must be assigned before
    ''' any generator runs, since For Each over Nothing throws NullReferenceException.
    ''' </summary>
    Dim llTotCC As List(Of F24.TotalizzatoreCentrodiCosto)
    ''' <summary>
    ''' Periodo is expected as YYYYMM: a shorter string makes Substring throw, and a non-numeric
    ''' month makes CInt throw. The period tests compare strings, which order chronologically only
    ''' because the format is fixed-width.
    ''' </summary>
    Sub New(CodErogante As Integer, Periodo As String, sCentriCosto As String, Complessivo As Boolean, ConnStringLav As String)
        With Parametri
            .CodErogante = CodErogante
            .Periodo = Periodo
            .Complessivo = Complessivo
            .ConnStringLav = ConnStringLav
            .sCentriCosto = sCentriCosto
        End With
        ' Anno holds month/year, not a year: for Periodo "201809" it is "09/2018".
        Anno = Parametri.Periodo.Substring(4, 2) & "/" & Parametri.Periodo.Substring(0, 4)
        ' Same example: CInt("09") is 9, formatted as "0009".
        Mese = Format(CInt(Parametri.Periodo.Substring(4, 2)), "0000")
    End Sub
    Sub Genera1001()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing

            If Parametri.Periodo >= "201809" Then
                ' Example: 1101 = 500 and 1118 = 120 give a line with 500 as the amount, 380
                ' payable and 120 in the offset slot. 1101 = 100 and 1118 = 150 fail the test and
                ' add -50 to m1627.
                If (TotCC.TNumDP(1101) <> 0 Or TotCC.TNumDP(1118) <> 0) And TotCC.TNumDP(1101) - TotCC.TNumDP(1118) >= 0 Then
                    ' Math.Round(x, 2) rounds halves to even, so a net of 0.125 becomes 0.12.
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1001", Mese, Anno, TotCC.TNumDP(1101), IIf(Math.Round(TotCC.TNumDP(1101) - TotCC.TNumDP(1118), 2) >= 0, (Math.Round(TotCC.TNumDP(1101) - TotCC.TNumDP(1118), 2)), 0), 0, TotCC.TNumDP(1118), 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }

                Else
                    ' Also reached when both keys are 0, which adds nothing.
                    m1627 += TotCC.TNumDP(1101) - TotCC.TNumDP(1118)
                End If
            ElseIf Parametri.Periodo >= "201612" Then
                ' In this range keys 1110 and 1213 join 1101 and 1118 under code 1001. Genera1004,
                ' which reports them on their own, stops at 201612.
                If (TotCC.TNumDP(1101) + TotCC.TNumDP(1110) <> 0 Or TotCC.TNumDP(1118) + TotCC.TNumDP(1213) <> 0) And TotCC.TNumDP(1101) + TotCC.TNumDP(1110) - (TotCC.TNumDP(1118) + TotCC.TNumDP(1213)) >= 0 Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1001", Mese, Anno, TotCC.TNumDP(1101) + TotCC.TNumDP(1110), IIf(Math.Round(TotCC.TNumDP(1101) + TotCC.TNumDP(1110) - (TotCC.TNumDP(1118) + TotCC.TNumDP(1213)), 2) >= 0, (Math.Round(TotCC.TNumDP(1101) + TotCC.TNumDP(1110) - (TotCC.TNumDP(1118) + TotCC.TNumDP(1213)), 2)), 0), 0, TotCC.TNumDP(1118) + TotCC.TNumDP(1213), 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }

                Else
                    m1627 += TotCC.TNumDP(1101) + TotCC.TNumDP(1110) - (TotCC.TNumDP(1118) + TotCC.TNumDP(1213))
                End If
            ElseIf Parametri.Periodo >= "201507" Then
                If (TotCC.TNumDP(1101) <> 0 Or TotCC.TNumDP(1118) <> 0) And TotCC.TNumDP(1101) - TotCC.TNumDP(1118) >= 0 Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1001", Mese, Anno, TotCC.TNumDP(1101), IIf((Math.Round(TotCC.TNumDP(1101) - TotCC.TNumDP(1118), 2) >= 0), Math.Round(TotCC.TNumDP(1101) - TotCC.TNumDP(1118), 2), 0), 0, TotCC.TNumDP(1118), 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }
                Else
                    m1627 += TotCC.TNumDP(1101) - TotCC.TNumDP(1118)
                End If
            Else
                ' Before 201507 any nonzero pair produces a line, even with a negative net. Its
                ' payable is clamped to 0 and nothing is carried into m1627.
                If (TotCC.TNumDP(1101) <> 0 Or TotCC.TNumDP(1118) <> 0) Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1001", Mese, Anno, TotCC.TNumDP(1101), IIf((Math.Round(TotCC.TNumDP(1101) - TotCC.TNumDP(1118), 2) >= 0), Math.Round(TotCC.TNumDP(1101) - TotCC.TNumDP(1118), 2), 0), 0, TotCC.TNumDP(1118), 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }
                End If
            End If
            ' Appends to the list reached through F24.ListaTributi, so lines follow cost-center
            ' order within each generator.
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
        Next
    End Sub
    Sub Genera1002()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' From 201507 only a positive 1102 gives a line, and a zero or negative value goes
            ' into m1627. Earlier, any nonzero value gives a line, with a negative payable clamped
            ' to 0.
            If Parametri.Periodo >= "201507" Then
                If TotCC.TNumDP(1102) > 0 Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1002", Mese, Anno, TotCC.TNumDP(1102), IIf((Math.Round(TotCC.TNumDP(1102), 2) >= 0), Math.Round(TotCC.TNumDP(1102), 2), 0), 0, 0, 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }
                Else
                    m1627 += TotCC.TNumDP(1102)
                End If
            Else
                If TotCC.TNumDP(1102) <> 0 Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1002", Mese, Anno, TotCC.TNumDP(1102), IIf((Math.Round(TotCC.TNumDP(1102), 2) >= 0), Math.Round(TotCC.TNumDP(1102), 2), 0), 0, 0, 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }
                End If
            End If
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
        Next
    End Sub
    Sub Genera1012()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' Same scheme as Genera1002, applied to key 1112.
            If Parametri.Periodo >= "201507" Then
                If TotCC.TNumDP(1112) > 0 Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1012", Mese, Anno, TotCC.TNumDP(1112), IIf((Math.Round(TotCC.TNumDP(1112), 2) >= 0), Math.Round(TotCC.TNumDP(1112), 2), 0), 0, 0, 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }
                Else
                    m1627 += TotCC.TNumDP(1112)
                End If
            Else
                If TotCC.TNumDP(1112) <> 0 Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1012", Mese, Anno, TotCC.TNumDP(1112), IIf((Math.Round(TotCC.TNumDP(1112), 2) >= 0), Math.Round(TotCC.TNumDP(1112), 2), 0), 0, 0, 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }
                End If
            End If
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
        Next
    End Sub
    Sub Genera1013()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' Key 1113 is ignored from 201612; before that, the scheme matches Genera1002.
            If Parametri.Periodo < "201612" Then
                If Parametri.Periodo >= "201507" Then
                    If TotCC.TNumDP(1113) > 0 Then
                        nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1013", Mese, Anno, TotCC.TNumDP(1113), IIf((Math.Round(TotCC.TNumDP(1113), 2) >= 0), Math.Round(TotCC.TNumDP(1113), 2), 0), 0, 0, 0, 0, False, False, True) With {
                            .CentriDiCosto = TotCC.CodiceCC
                        }
                    Else
                        m1627 += TotCC.TNumDP(1113)
                    End If
                Else
                    If TotCC.TNumDP(1113) <> 0 Then
                        nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1013", Mese, Anno, TotCC.TNumDP(1113), IIf((Math.Round(TotCC.TNumDP(1113), 2) >= 0), Math.Round(TotCC.TNumDP(1113), 2), 0), 0, 0, 0, 0, False, False, True) With {
                            .CentriDiCosto = TotCC.CodiceCC
                        }
                    End If
                End If
                If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
            End If
        Next
    End Sub
    Sub Genera1004()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' Emits nothing from 201612. From then until before 201809, Genera1001 sums 1110 and
            ' 1213 into code 1001.
            If Parametri.Periodo < "201612" Then
                If Parametri.Periodo >= "201507" Then
                    ' Same net test as Genera1001: both keys zero give nothing, and a negative net
                    ' goes to m1627.
                    If (TotCC.TNumDP(1110) <> 0 Or TotCC.TNumDP(1213) <> 0) And TotCC.TNumDP(1110) - TotCC.TNumDP(1213) >= 0 Then
                        nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1004", Mese, Anno, TotCC.TNumDP(1110), IIf(Math.Round(TotCC.TNumDP(1110) - TotCC.TNumDP(1213), 2) >= 0, (Math.Round(TotCC.TNumDP(1110) - TotCC.TNumDP(1213), 2)), 0), 0, TotCC.TNumDP(1213), 0, 0, False, False, True) With {
                            .CentriDiCosto = TotCC.CodiceCC
                        }

                    Else
                        m1627 +=  TotCC.TNumDP(1110) - TotCC.TNumDP(1213)
                    End If
                Else
                    ' Before 201507 any nonzero pair gives a line, with a negative net clamped to
                    ' 0 payable.
                    If (TotCC.TNumDP(1110) <> 0 Or TotCC.TNumDP(1213) <> 0) Then
                        nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1004", Mese, Anno, TotCC.TNumDP(1110), IIf(Math.Round(TotCC.TNumDP(1110) - TotCC.TNumDP(1213), 2) >= 0, Math.Round(TotCC.TNumDP(1110) - TotCC.TNumDP(1213), 2), 0), 0, TotCC.TNumDP(1213), 0, 0, False, False, True) With {
                            .CentriDiCosto = TotCC.CodiceCC
                        }
                    End If
                End If
                If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
            End If
        Next
    End Sub
    Sub Genera1053()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' Positive amounts always get a line. A nonzero negative gets one only before 201512,
            ' with the payable clamped to 0. Negative 1105 is also read by Genera1627 (before
            ' 201512) and Genera1629 (201512 to 201705).
            If TotCC.TNumDP(1105) > 0 Or (TotCC.TNumDP(1105) <> 0 And Parametri.Periodo < "201512") Then
                nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1053", Mese, Anno, TotCC.TNumDP(1105), IIf((Math.Round(TotCC.TNumDP(1105), 2) >= 0), Math.Round(TotCC.TNumDP(1105), 2), 0), 0, 0, 0, 0, False, False, True) With {
                    .CentriDiCosto = TotCC.CodiceCC
                }
            End If
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
        Next
    End Sub
    Sub Genera1057()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' Any nonzero 1107 gives a line in every period. A negative amount gets payable 0 and
            ' is not added to m1627.
            If TotCC.TNumDP(1107) <> 0 Then
                ' The year field is "00/" followed by the previous year. & binds looser than -, so
                ' Val(Right(Anno, 4)) - 1 is computed first: Anno "09/2018" yields "00/2017".
                nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1057", Mese, "00/" & Val(Microsoft.VisualBasic.Right(Anno, 4)) - 1, TotCC.TNumDP(1107), IIf((Math.Round(TotCC.TNumDP(1107), 2) >= 0), Math.Round(TotCC.TNumDP(1107), 2), 0), 0, 0, 0, 0, False, False, True) With {
                    .CentriDiCosto = TotCC.CodiceCC
                }

            End If
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
        Next
    End Sub
    Sub Genera1075()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' No period check and no accumulation: only a positive 3445 gives a line, and anything
            ' else is dropped.
            If TotCC.TNumDP(3445) > 0 Then
                nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1075", Mese, Anno, TotCC.TNumDP(3445), IIf((Math.Round(TotCC.TNumDP(3445), 2) >= 0), Math.Round(TotCC.TNumDP(3445), 2), 0), 0, 0, 0, 0, False, False, True) With {
                .CentriDiCosto = TotCC.CodiceCC
            }
            End If
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)

        Next
    End Sub
    Sub Genera1076()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' Same as Genera1075, for key 3446 and code 1076.
            If TotCC.TNumDP(3446) > 0 Then
                nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1076", Mese, Anno, TotCC.TNumDP(3446), IIf((Math.Round(TotCC.TNumDP(3446), 2) >= 0), Math.Round(TotCC.TNumDP(3446), 2), 0), 0, 0, 0, 0, False, False, True) With {
                .CentriDiCosto = TotCC.CodiceCC
            }
            End If
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)

        Next
    End Sub
    Sub Genera1066()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' Only from 202101. Unlike the other generators, the amount slot gets 0 and the
            ' rounded value goes only in the payable slot. The year field is the previous year,
            ' built as in Genera1057.
            If Parametri.Periodo >= "202101" Then
                If TotCC.TNumDP(2048) > 0 Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1066", Mese, "00/" & Val(Microsoft.VisualBasic.Right(Anno, 4)) - 1, 0, Math.Round(TotCC.TNumDP(2048), 2), 0, 0, 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }

                End If
            End If
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
        Next
    End Sub
    Sub Genera1618()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' Any nonzero 1108 gives a line dated with the current Anno. A negative amount gets
            ' payable 0.
            If TotCC.TNumDP(1108) <> 0 Then
                nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1618", Mese, Anno, TotCC.TNumDP(1108), IIf((Math.Round(TotCC.TNumDP(1108), 2) >= 0), Math.Round(TotCC.TNumDP(1108), 2), 0), 0, 0, 0, 0, False, False, True) With {
                    .CentriDiCosto = TotCC.CodiceCC
                }
            End If
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
        Next
    End Sub
    Sub Genera1619()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' Only before 202007. The year field is the previous year, built as in Genera1057, and
            ' a negative amount gets payable 0.
            If Parametri.Periodo < "202007" Then
                If TotCC.TNumDP(1103) <> 0 Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1619", Mese, "00/" & Val(Microsoft.VisualBasic.Right(Anno, 4)) - 1, TotCC.TNumDP(1103), IIf((Math.Round(TotCC.TNumDP(1103), 2) >= 0), Math.Round(TotCC.TNumDP(1103), 2), 0), 0, 0, 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }

                End If
            End If
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
        Next
    End Sub
    Sub Genera1627()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' The whole m1627 total goes out as one line in the first loop pass, tagged with that
            ' pass's cost center. Resetting it to 0 makes later passes skip it. An empty llTotCC
            ' emits nothing.
            If Parametri.Periodo >= "201507" Then
                ' m1627 is read only for periods from 201507, when the generators fill it.
                If m1627 < 0 Then
                    ' Mese is blank. The signed total goes in the amount slot, 0 in the payable
                    ' slot, and its rounded absolute value in the next slot, where debt lines pass
                    ' 0. Example: m1627 = -50.004 puts 50 there.
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1627", "", Anno, m1627, 0, IIf((Math.Abs(Math.Round(m1627, 2)) >= 0), Math.Abs(Math.Round(m1627, 2)), 0), 0, 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }
                    m1627 = 0
                End If
                If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
            End If

            ' Needed because nF24 may still hold the m1627 line already added above. Without the
            ' reset, a non-negative 1105 before 201512 would add that line a second time.
            nF24 = Nothing
            ' Before 201512 each cost center with a negative 1105 gets its own 1627 line carrying
            ' the absolute value. Genera1053 also emits a 1053 line with payable 0 for the same
            ' amount.
            If Parametri.Periodo < "201512" Then
                If TotCC.TNumDP(1105) < 0 Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1627", "", Anno, TotCC.TNumDP(1105), 0, IIf((Math.Abs(Math.Round(TotCC.TNumDP(1105), 2)) >= 0), Math.Abs(Math.Round(TotCC.TNumDP(1105), 2)), 0), 0, 0, 0, False, False, True) With {
                    .CentriDiCosto = TotCC.CodiceCC
                }
                End If
                If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
            End If
        Next

    End Sub
    Sub Genera1629()
        For Each TotCC As F24.TotalizzatoreCentrodiCosto In llTotCC
            Dim nF24 As F24.F24Dati = Nothing
            ' Same layout as the 1105 part of Genera1627, with code 1629. A zero or positive 1105
            ' gives nothing.
            If Parametri.Periodo >= "201512" And Parametri.Periodo < "201706" Then
                If TotCC.TNumDP(1105) < 0 Then
                    nF24 = New F24.F24Dati(Variabili.F24Sezione.Erario, "", "1629", "", Anno, TotCC.TNumDP(1105), 0, IIf((Math.Abs(Math.Round(TotCC.TNumDP(1105), 2)) >= 0), Math.Abs(Math.Round(TotCC.TNumDP(1105), 2)), 0), 0, 0, 0, False, False, True) With {
                        .CentriDiCosto = TotCC.CodiceCC
                    }
                End If
            End If
            If Not IsNothing(nF24) Then F24.ListaTributi.Add(nF24)
        Next
    End Sub
End Class
