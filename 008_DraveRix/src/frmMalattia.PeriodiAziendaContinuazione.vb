' Fills the company-section date slots of the form's current record and carries data from an
' earlier case into a continuation record, both inside the partial class frmMalattia. Both methods
' reach record fields by building their names as "Dt", "Nd" or "Tn" plus a two-digit number and
' passing them to SetProp and GetProp. CalcolaPeriodiAziendaContinuazione reads ListaDati.Item(0),
' the event code in CBCodEvento and the day count in UCGGTot, then writes date pairs slot by slot,
' calling ContaOreGiorni after each slot. TestTipoEvento links a new record of event type 2 to a
' previous one and copies its dates, amounts and counters.
Imports FeniceUCCore.GestioneMessaggi
Imports FeniceUCCore.Utilità
Imports QUARETROEntity.Models

Partial Public Class frmMalattia

    Inherits Form

    ''' <summary>
    ''' Splits the period Dt01–Dt02 into consecutive slots, each slot being a start/end pair of Dt
    ''' properties, according to the event code and how many days are already counted. Any exception
    ''' ends the method without a message, and properties already written stay as they are.
    ''' </summary>
    Private Sub CalcolaPeriodiAziendaContinuazione()

        ' Slot index. Slot n uses the start property Dti + 2n and the end property Dtf + 2n, so
        ' slot 1 writes Dti + 2 and Dti + 3.
        Dim iind As Integer
        Dim itot As Integer
        Dim Dti As Integer
        Dim Dtf As Integer
        Dim Tnt As Integer
        Dim Ndi As Integer
        Dim ggtot As Integer

        iind = 0
        Dti = cCostantiLocali.PrimoDTSezAzienda
        Dtf = cCostantiLocali.PrimoDTSezAzienda + 1
        Tnt = cCostantiLocali.PrimoTNSezAzienda
        Ndi = cCostantiLocali.PrimoNDSezAzienda

        ' Days already counted before this period, taken from the control's text by implicit
        ' conversion. This happens outside the Try block.
        ggtot = Me.UCGGTot.Testo

        Try
            With ListaDati.Item(0)
                ' Running total of days, which picks the branch for event code 1 below.
                itot = .Tn01 + ggtot
                ' For codes 1, 2 and 3, slot 0 holds the part of the period that falls within the
                ' first three days overall.
                Select Case Me.CBCodEvento.Valore
                    Case 1, 3, 2
                        ' Only when fewer than three days are already counted is there anything
                        ' left of those first three days.
                        If ggtot < 3 Then
                            Select Case itot
                                Case 1 To 3
                                    SetProp(ListaDati.Item(0), "Dt" + Format(Dti + (iind * 2), "00"), .Dt01)
                                    SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), .Dt02)
                                    ContaOreGiorni(iind)
                                    iind = iind + 1
                                Case Is > 3
                                    SetProp(ListaDati.Item(0), "Dt" + Format(Dti + (iind * 2), "00"), .Dt01)
                                    ' The slot ends so that it completes day 3 overall. With ggtot
                                    ' = 1 and Dt01 on the 10th, the end is 10 + 2 − 1, the 11th.
                                    SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), CStr(DateAdd(DateInterval.Day, 2 - Val(ggtot), CDate(.Dt01))))
                                    ContaOreGiorni(iind)
                                    iind = iind + 1
                            End Select
                        Else
                            ' Slot 0 is skipped but still reserved, so later slots keep their
                            ' positions.
                            iind = iind + 1
                        End If
                End Select
                ' The second phase fills the slots after the first three days, starting at the
                ' current iind.
                Select Case Me.CBCodEvento.Valore
                    Case 1
                        Select Case itot
                            Case 4 To 20
                                ' The start is the first day after day 3 overall. With ggtot = 1
                                ' it is Dt01 + 2; with ggtot ≥ 3 it is Dt01 itself.
                                SetProp(ListaDati.Item(0), "Dt" + Format((Dti + (iind * 2)), "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, ggtot), CDate(.Dt01))))
                                SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), .Dt02)
                                ContaOreGiorni(iind)
                                iind = iind + 1
                            Case Is > 20
                                If ggtot < 20 Then
                                    SetProp(ListaDati.Item(0), "Dt" + Format((Dti + (iind * 2)), "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, ggtot), CDate(.Dt01))))
                                    ' The slot ends on day 20 overall. With ggtot = 1 the end is
                                    ' Dt01 + 18.
                                    SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), CStr(DateAdd(DateInterval.Day, 19 - Min(19, ggtot), CDate(.Dt01))))
                                    ContaOreGiorni(iind)
                                    iind = iind + 1
                                    ' The next slot starts the day after the date read from
                                    ' property number 19 + 2 × (previous iind), and it runs to
                                    ' Dt02.
                                    SetProp(ListaDati.Item(0), "Dt" + Format((Dti + (iind * 2)), "00"), CStr(DateAdd(DateInterval.Day, 1, CDate(GetProp(ListaDati.Item(0), "Dt" + Format(19 + ((iind - 1) * 2), "00"))))))
                                    SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), .Dt02)
                                    ContaOreGiorni(iind)
                                    iind = iind + 1
                                Else
                                    ' With 20 or more days already counted, the whole period goes
                                    ' into a slot past a skipped one. If slot 0 was also skipped,
                                    ' it lands in slot 2.
                                    iind = iind + 1
                                    SetProp(ListaDati.Item(0), "Dt" + Format(Dti + (iind * 2), "00"), .Dt01)
                                    SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), .Dt02)
                                    ContaOreGiorni(iind)
                                    iind = iind + 1
                                End If
                        End Select
                    Case 2
                        ' Codes 2 and 3 branch on Tn01 alone, not on the total that includes
                        ' ggtot.
                        Select Case .Tn01
                            ' For 3 days or fewer in this period, no slot is written in this
                            ' phase.
                            Case <= 3 ' erroreee una persona in malattia non può andare in aspettativa
                            Case <= 20
                                SetProp(ListaDati.Item(0), "Dt" + Format((Dti + (iind * 2)), "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, ggtot), CDate(.Dt01))))
                                SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), .Dt02)
                                ContaOreGiorni(iind)
                                iind = iind + 1
                            Case Else

                                SetProp(ListaDati.Item(0), "Dt" + Format((Dti + (iind * 2)), "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, ggtot), CDate(.Dt01))))
                                SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), CStr(DateAdd(DateInterval.Day, 19 - Min(19, ggtot), CDate(.Dt01))))
                                ContaOreGiorni(iind)
                                iind = iind + 1
                                ' If the stored date isn't valid, the next slot's start is left
                                ' unchanged but its end is still set to Dt02.
                                If IsDate(GetProp(ListaDati.Item(0), "Dt" + Format(19 + ((iind - 1) * 2), "00"))) Then
                                    SetProp(ListaDati.Item(0), "Dt" + Format((Dti + (iind * 2)), "00"), DateAdd(DateInterval.Day, 1, CDate(GetProp(ListaDati.Item(0), "Dt" + Format(19 + ((iind - 1) * 2), "00")))))
                                End If
                                SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), .Dt02)
                                ContaOreGiorni(iind)
                                iind = iind + 1
                        End Select
                    Case 3
                        Select Case .Tn01
                            ' Same as code 2: nothing more is written for 3 days or fewer.
                            Case <= 3
                                ' In qeusto caso la gestione non può essere date precedenti e successive quindi
                                ' dobbiamo gestire questa evidenza visto che abbiamo una data di inzio al di fuori delle ferie
                                ' quindi proponiamo una data precedente e lasciamo che l'utente conferma oppure
                                ' che la modifichi

                            Case <= 20
                                SetProp(ListaDati.Item(0), "Dt" + Format((Dti + (iind * 2)), "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, ggtot), CDate(.Dt01))))
                                SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), .Dt02)
                                ContaOreGiorni(iind)
                                iind = iind + 1
                            Case Else

                                SetProp(ListaDati.Item(0), "Dt" + Format((Dti + (iind * 2)), "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, ggtot), CDate(.Dt01))))
                                SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), CStr(DateAdd(DateInterval.Day, 19 - Min(19, ggtot), CDate(.Dt01))))
                                ContaOreGiorni(iind)
                                iind = iind + 1
                                If IsDate(GetProp(ListaDati.Item(0), "Dt" + Format(19 + ((iind - 1) * 2), "00"))) Then
                                    SetProp(ListaDati.Item(0), "Dt" + Format((Dti + (iind * 2)), "00"), DateAdd(DateInterval.Day, 1, CDate(GetProp(ListaDati.Item(0), "Dt" + Format(19 + ((iind - 1) * 2), "00")))))
                                End If
                                SetProp(ListaDati.Item(0), "Dt" + Format(Dtf + (iind * 2), "00"), .Dt02)
                                ContaOreGiorni(iind)
                                iind = iind + 1

                        End Select
                    ' Codes 4 and 5 copy the whole period into the first slot, whatever iind and
                    ' the day counts are.
                    Case 4
                        ' rimane identica alla precedene
                        SetProp(ListaDati.Item(0), "Dt" + Format(Dti, "00"), .Dt01)
                        SetProp(ListaDati.Item(0), "Dt" + Format(Dtf, "00"), .Dt02)
                    Case 5
                        SetProp(ListaDati.Item(0), "Dt" + Format(Dti, "00"), .Dt01)
                        SetProp(ListaDati.Item(0), "Dt" + Format(Dtf, "00"), .Dt02)
                End Select
            End With

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Only for event type 2 with no linked case yet (Tn28 = 0) does it fill DatiMalattiaNew from
    ''' DatiMalattiaPrec. Any other type clears the link. Exceptions are swallowed, so a failed copy
    ''' can leave the record partly filled.
    ''' </summary>
    Private Sub TestTipoEvento(ByVal DatiMalattiaPrec As ZTabMalattium, ByRef DatiMalattiaNew As ZTabMalattium)
        Dim i As Integer
        Dim DecColIni As Integer

        With DatiMalattiaNew
            Try
                If .TipoEvento = 2 Then
                    If .Tn28 = 0 Then
                        ' A missing previous record leaves the new one untouched.
                        If Not IsNothing(DatiMalattiaPrec) Then
                            .Tn28 = DatiMalattiaPrec.Idpratica
                            ' Dt44, Dt45 and Tn29 keep the previous case's start, end and Tn01.
                            .Dt44 = DatiMalattiaPrec.Dt01
                            .Dt45 = DatiMalattiaPrec.Dt02
                            .Tn29 = DatiMalattiaPrec.Tn01
                            If IsDate(.Dt45) Then
                                ' The continuation starts the day after the previous end. An end
                                ' on the 10th gives a start on the 11th.
                                .Dt01 = DateAdd(DateInterval.Day, 1, CDate(.Dt45))
                            End If
                            ' Tn28 is still 0 here only when the previous record's Idpratica is 0.
                            ' The dates above are already set anyway.
                            If .Tn28 = 0 Then
                                FinestraMessaggio("Non ci sono pratiche precedenti aperte per questo evento!", MsgBoxStyle.Exclamation, "", , 14, True)
                            Else
                                .CodEvento = DatiMalattiaPrec.CodEvento ' passo anche il tipo di evento nuovoantiguo
                                .FamCar = DatiMalattiaPrec.FamCar
                                .Tx03 = DatiMalattiaPrec.Tx03

                                ' Dt03 to Dt06 are copied as they are.
                                For i = 3 To 6
                                    SetProp(DatiMalattiaNew, "Dt" + Format(i, "00"), GetProp(DatiMalattiaPrec, "Dt" + Format(i, "00")))
                                Next
                                ' Nd01 to Nd18 are rounded to the decimals set for amounts
                                ' (NumDecImporti).
                                For i = 1 To 18
                                    DecColIni = cCostantiLocali.NumDecImporti
                                    SetProp(DatiMalattiaNew, "Nd" + Format(i, "00"), Math.Round(GetProp(DatiMalattiaPrec, "Nd" + Format(i, "00")), DecColIni))
                                Next
                                ' Tn30 to Tn40 are copied without change.
                                For i = 30 To 40
                                    SetProp(DatiMalattiaNew, "Tn" + Format(i, "00"), GetProp(DatiMalattiaPrec, "Tn" + Format(i, "00")))
                                Next
                                ' These Nd fields use the decimals set for compensi
                                ' (NumDecCompensi) instead.
                                .Nd43 = Math.Round(CDbl(DatiMalattiaPrec.Nd43), cCostantiLocali.NumDecCompensi)
                                .Nd33 = Math.Round(CDbl(DatiMalattiaPrec.Nd33), cCostantiLocali.NumDecCompensi)
                                .Nd35 = Math.Round(CDbl(DatiMalattiaPrec.Nd35), cCostantiLocali.NumDecCompensi)
                                .Nd37 = Math.Round(CDbl(DatiMalattiaPrec.Nd37), cCostantiLocali.NumDecCompensi)
                                .Nd39 = Math.Round(CDbl(DatiMalattiaPrec.Nd39), cCostantiLocali.NumDecCompensi)
                                .Nd55 = Math.Round(CDbl(DatiMalattiaPrec.Nd55), cCostantiLocali.NumDecCompensi)
                                .Nd57 = Math.Round(CDbl(DatiMalattiaPrec.Nd57), cCostantiLocali.NumDecCompensi)
                                .Nd59 = Math.Round(CDbl(DatiMalattiaPrec.Nd59), cCostantiLocali.NumDecCompensi)

                            End If
                        End If
                    End If
                Else
                    ' Any event type other than 2 drops a link to a previous case.
                    .Tn28 = 0
                End If
            Catch ex As Exception

            End Try
        End With

    End Sub
End Class
