' Splits the absence held in ListaDati(0) into INPS period slots according to the event code in
' CBCodEvento and the day count in Tn01. Each slot is a pair of Dt fields, for its start and its
' end. CalcolaPeriodiINPSInizio fills the slots and calls Indennizzabili for each slot it writes
' except slot 0. Indennizzabili counts each slot's days into a pair of Tn fields. RicalcolaINPS
' then turns Tn counts, the amount in Nd18 and the rates in Aliquote into per-row amounts and a
' total. All three build property names at run time and swallow any exception.
Imports QUARETROEntity
Imports FeniceUCCore
Imports RenvoLin
Imports Microsoft.EntityFrameworkCore
Imports MiriMex

Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form

#Region "Variabili Private"

#End Region

#Region "Funzioni"

    ''' <summary>
    ''' Calcolo dei periodi INPS.
    ''' Non è prevista la gestione della malattia + Infortunio 
    ''' </summary>
    Private Sub CalcolaPeriodiINPSInizio()
        Dim iPeriodi, APos, AStato As Integer

        iPeriodi = 0
        ' Slot k spans field Dt(APos+2k) as its start and Dt(AStato+2k) as its end. With iPeriodi
        ' as a 1-based row number, the offset below is (iPeriodi-1)*2.
        APos = cCostantiLocali.PrimoDTSezINPS
        AStato = cCostantiLocali.PrimoDTSezINPS + 1
        Try

            With ListaDati(0)
                Select Case CBCodEvento.Valore
                    Case 1, 3, 2 ' codici 1, 3, 2
                        '                    ======================
                        'Riga uno 
                        iPeriodi = 1
                        ' For codes 1, 2 and 3, slot 0 covers at most the first three days. When
                        ' Tn01 is 1 to 3 it is the whole Dt01–Dt02 range; otherwise it runs from
                        ' Dt01 to Dt01+2. For example, Dt01 on the 10th with Tn01 = 5 gives the
                        ' 10th to the 12th and Tn03 = 3. A Tn01 below 1 writes nothing.
                        Select Case .Tn01
                            Case Is < 1
                            Case Is <= 3
                                'Riga uno
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos, "00"), .Dt01)
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato, "00"), .Dt02)
                                ' DateDiff counts day boundaries, so the +1 makes Tn03 include
                                ' both ends.
                                .Tn03 = DateDiff(DateInterval.Day, APWUtility.Utilità.GetProp(ListaDati(0), "Dt" + Format(APos, "00")), APWUtility.Utilità.GetProp(ListaDati(0), "Dt" + Format(AStato, "00"))) + 1
                            Case Else
                                'Riga uno 
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos, "00"), .Dt01)
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato, "00"), CStr(DateAdd(DateInterval.Day, 2, ListaDati(0).Dt01)))
                                .Tn03 = DateDiff(DateInterval.Day, APWUtility.Utilità.GetProp(ListaDati(0), "Dt" + Format(APos, "00")), APWUtility.Utilità.GetProp(ListaDati(0), "Dt" + Format(AStato, "00"))) + 1
                        End Select
                End Select

                ' This pass adds the slots that follow the first three days. A Tn01 of 3 or less
                ' adds none, and codes other than 1 to 5 write nothing here.
                Select Case CBCodEvento.Valore
                    Case 1 ' codici 1
                        '      =========
                        Select Case .Tn01
                            Case Is <= 3
                            Case Is <= 20
                                'Riga uno 
                                iPeriodi = 2
                                ' Slot 1 starts on Dt01+3, the fourth day, right after the three
                                ' days of slot 0.
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos + (iPeriodi - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 3, .Dt01)))
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato + (iPeriodi - 1) * 2, "00"), .Dt02)
                                Indennizzabili(iPeriodi - 1)
                            ' For more than 20 days, slot 1 stops at Dt01+19 (day 20) and slot 3
                            ' runs from the next day to Dt02. For example, Dt01 = 1 March gives
                            ' slot 1 from 4 to 20 March and slot 3 from 21 March.
                            Case Else
                                'Riga uno 
                                iPeriodi = 2
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos + (iPeriodi - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 3, .Dt01)))
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato + (iPeriodi - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 19, .Dt01)))
                                Indennizzabili(iPeriodi - 1)

                                'Riga due 
                                iPeriodi = 4
                                ' AStato+2 is the end of slot 1, written just above. If it does
                                ' not parse as a date, the start of slot 3 keeps its previous
                                ' value, while its end is still set to Dt02.
                                If IsDate(Utilità.GetProp(ListaDati(0), "Dt" + Format(AStato + 2, "00"))) Then
                                    APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos + (iPeriodi - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 1, Utilità.GetProp(ListaDati(0), "Dt" + Format(AStato + 2, "00")))))
                                End If
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato + (iPeriodi - 1) * 2, "00"), .Dt02)
                                Indennizzabili(iPeriodi - 1)
                        End Select

                    Case 2 ' codice 2
                        '      ========
                        Select Case .Tn01
                            Case Is <= 3
                            Case Else
                                'Riga uno 
                                iPeriodi = 8
                                ' Code 2 uses only slot 7, from the fourth day to Dt02.
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos + (iPeriodi - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 3, .Dt01)))
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato + (iPeriodi - 1) * 2, "00"), .Dt02)
                                Indennizzabili(iPeriodi - 1)

                        End Select

                    Case 3 ' codici 3
                        '      =========
                        Select Case .Tn01
                            Case Is <= 3
                            Case Is <= 20
                                'Riga uno 
                                iPeriodi = 6
                                ' Code 3 uses slot 5 the way code 1 uses slot 1.
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos + (iPeriodi - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 3, .Dt01)))
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato + (iPeriodi - 1) * 2, "00"), .Dt02)
                                Indennizzabili(iPeriodi - 1)
                            Case Else
                                'Riga uno 
                                iPeriodi = 6
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos + (iPeriodi - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 3, .Dt01)))
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato + (iPeriodi - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 19, .Dt01)))
                                Indennizzabili(iPeriodi - 1)

                                'Riga due 
                                iPeriodi = 8
                                ' AStato+10 is the end of slot 5. Slot 7, the same slot code 2
                                ' uses, takes the rest up to Dt02.
                                If IsDate(Utilità.GetProp(ListaDati(0), "Dt" + Format(AStato + 10, "00"))) Then
                                    APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos + (iPeriodi - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 1, Utilità.GetProp(ListaDati(0), "Dt" + Format(AStato + 10, "00")))))
                                End If
                                APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato + (iPeriodi - 1) * 2, "00"), .Dt02)
                                Indennizzabili(iPeriodi - 1)
                        End Select

                    Case 4 ' codice 4
                        '      =========
                        iPeriodi = 10
                        ' Codes 4 and 5 have no three-day part: the whole Dt01–Dt02 range goes to
                        ' slot 9 or slot 10.
                        APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos + (iPeriodi - 1) * 2, "00"), .Dt01)
                        APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato + (iPeriodi - 1) * 2, "00"), .Dt02)
                        Indennizzabili(iPeriodi - 1)

                    Case 5 ' codice 5
                        '      =========
                        iPeriodi = 11
                        APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(APos + (iPeriodi - 1) * 2, "00"), .Dt01)
                        APWUtility.Utilità.SetProp(ListaDati(0), "Dt" + Format(AStato + (iPeriodi - 1) * 2, "00"), .Dt02)
                        Indennizzabili(iPeriodi - 1)
                End Select
            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Procedura che si occupa di calcolare i giorni di sola trattaenuta nel periodo e 
    ''' quelli di copertura INPS
    ''' </summary>
    ''' <param name="Riga">Riga in cui effettuare il calcolo</param>
    Private Sub Indennizzabili(ByVal Riga As Integer)
        Dim DataIni, DataFin, DataWrk As Date
        Dim Testo As Integer
        Dim GgTratt, GgFest As Integer

        GgTratt = 0
        GgFest = 0
        Try

            ' Nothing is written unless both ends of slot Riga parse as dates. If the end is
            ' before the start, the loops do not run and both counts are written as 0.
            If IsDate(Utilità.GetProp(ListaDati(0), "Dt" + Format(cCostantiLocali.PrimoDTSezINPS + Riga * 2, "00"))) And IsDate(Utilità.GetProp(ListaDati(0), "Dt" + Format(cCostantiLocali.PrimoDTSezINPS + 1 + Riga * 2, "00"))) Then
                DataIni = Utilità.GetProp(ListaDati(0), "Dt" + Format(cCostantiLocali.PrimoDTSezINPS + Riga * 2, "00"))
                DataFin = Utilità.GetProp(ListaDati(0), "Dt" + Format(cCostantiLocali.PrimoDTSezINPS + 1 + Riga * 2, "00"))

                ' Val gives 0 for text that is not numeric, and such a value falls into the second
                ' counting rule.
                Testo = CInt(Val(ListaDati(0).Tx04))
                ' For Tx04 4 or 5, any holiday or Sunday counts as a holiday day. For example, a
                ' Monday-to-Sunday week with no holidays gives GgTratt 6 and GgFest 1.
                If Testo = 4 OrElse Testo = 5 Then
                    DataWrk = DataIni
                    While DataWrk <= DataFin
                        If Utilità.IsFestivo(DataWrk) Or DataWrk.DayOfWeek = DayOfWeek.Sunday Then
                            GgFest += 1
                        Else
                            GgTratt += 1
                        End If
                        DataWrk = DataWrk.AddDays(1)
                    End While
                Else
                    DataWrk = DataIni
                    While DataWrk <= DataFin
                        ' In every other case a day counts as a holiday only if it is a holiday,
                        ' falls on a Sunday and is not Easter Sunday of its year. All other days,
                        ' weekdays and Easter included, add to GgTratt.
                        If Utilità.IsFestivo(DataWrk) And DataWrk.DayOfWeek = DayOfWeek.Sunday And DataWrk <> Utilità.PasquaGregoriana(Year(DataWrk), False) Then
                            GgFest += 1
                        Else
                            GgTratt += 1
                        End If
                        DataWrk = DataWrk.AddDays(1)
                    End While
                End If

                ' The counts go to a Tn pair laid out like the Dt pairs: PrimoTNSezINPS+2·Riga
                ' holds the deduction days and the next field holds the holiday days.
                Utilità.SetProp(ListaDati(0), "Tn" + Format(cCostantiLocali.PrimoTNSezINPS + Riga * 2, "00"), GgTratt)
                Utilità.SetProp(ListaDati(0), "Tn" + Format(cCostantiLocali.PrimoTNSezINPS + 1 + Riga * 2, "00"), GgFest)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ricalcola importi INPS.
    ''' </summary>
    Private Sub RicalcolaINPS()
        Dim TotaleImporti, ImportoCalcolato As Double
        Dim Cont As Integer

        TotaleImporti = 0
        Try
            ' Runs only when the check box or m_Ricalcola asks for it, and writes nothing until
            ' m_DatiCaricati is set.
            If CHRicalcola.Checked Or m_Ricalcola Then
                If m_SemaforoINPS = E_Semaforo.Verde Then

                    ' m_SemaforoINPS stays red for the whole update, so a call that arrives while
                    ' it is red does nothing.
                    m_SemaforoINPS = E_Semaforo.Rosso

                    If m_DatiCaricati Then

                        With ListaDati(0)
                            ' Every Nd field from PrimoNDSezINPS to UltimoNDSezINPS-1 adds to the
                            ' total. All but the last are recomputed here; the last is taken as
                            ' stored.
                            For Cont = cCostantiLocali.PrimoNDSezINPS To cCostantiLocali.UltimoNDSezINPS - 1

                                Select Case Cont
                                    Case cCostantiLocali.PrimoNDSezINPS To cCostantiLocali.UltimoNDSezINPS - 2
                                        If TestaSePieno(Cont - cCostantiLocali.PrimoNDSezINPS + 1) Then
                                            ' Row i (Cont-PrimoNDSezINPS+1) gets Nd18 times the
                                            ' percentage rate Aliquote(i) times the day count in
                                            ' Tn(2i). For example, Nd18 = 50, rate 66 and Tn02 =
                                            ' 10 give 330. Rows that fail TestaSePieno get 0.
                                            ImportoCalcolato = .Nd18 * Aliquote.Item(Cont - cCostantiLocali.PrimoNDSezINPS + 1) / 100 * APWUtility.Utilità.GetProp(ListaDati(0), "Tn" + Format((Cont - cCostantiLocali.PrimoNDSezINPS + 1) * 2, "00"))
                                        Else
                                            ImportoCalcolato = 0
                                        End If
                                        APWUtility.Utilità.SetProp(ListaDati(0), "Nd" + Format(Cont, "00"), Math.Round(ImportoCalcolato, cCostantiLocali.NumDecImporti))
                                    Case Else
                                        ' CDbl throws on text that is not numeric. The catch then
                                        ' skips the total fields and only reopens the semaphore.
                                        ImportoCalcolato = CDbl(APWUtility.Utilità.GetProp(ListaDati(0), "Nd" + Format(Cont, "00")))
                                End Select
                                ' The total adds the unrounded amounts, so Nd32 can differ in the
                                ' last decimal from the sum of the rounded Nd fields.
                                TotaleImporti = TotaleImporti + ImportoCalcolato
                            Next
                            .Nd32 = Math.Round(TotaleImporti, cCostantiLocali.NumDecImporti)
                            ' Nd42 receives the same rounded total as Nd32.
                            .Nd42 = Math.Round(.Nd32, cCostantiLocali.NumDecImporti)
                        End With
                    End If

                    m_SemaforoINPS = E_Semaforo.Verde
                End If
            End If

        Catch ex As Exception
            ' The semaphore is reset on failure as well, so an exception does not leave it red and
            ' block every later recalculation.
            m_SemaforoINPS = E_Semaforo.Verde
        End Try
    End Sub

#End Region

End Class
