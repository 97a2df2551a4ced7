' Computes the INPS and company (Azienda) coverage periods of a sickness event on this form,
' writing start and end date pairs into numbered Dt properties of ListaDati(0), addressed by name
' through SetProp. Both entry routines use their own semaphore field to ignore re-entrant calls.
' When recalculation is requested, they clear their section's slots and then dispatch on
' CBTipoEvento to a start or continuation routine. The company start routine splits the span Dt01
' to Dt02 into consecutive rows by day count and calls ContaOreGiorni after each row.
Imports FeniceUCCore.Utilità
Imports DraveRix.TipoUtilita
Imports C1.Win.Input


Partial Public Class frmMalattia
    Inherits Form

    Private Sub CalcolaPeriodiINPS()

        Try
            ' A nested call made while the semaphore is Rosso returns at once without touching any
            ' slot.
            If m_SemaforoINPS = E_Semaforo.Verde Then
                m_SemaforoINPS = E_Semaforo.Rosso
                If CHRicalcola.Checked = True Or m_Ricalcola = True Then
                    ' When Riga is 1 the names built are Dt18, Dt19, Tn02 and Tn03, so each row
                    ' owns two consecutive Dt slots and two consecutive Tn slots.
                    For Riga As Integer = cCostantiLocali.PrimaRigaSezAzienda To cCostantiLocali.UltimaRigaSezAzienda
                        SetProp(ListaDati(0), "Dt" + Format(17 + (Riga * 2) - 1, "00"), String.Empty)  '.Dt18 = String.Empty
                        SetProp(ListaDati(0), "Dt" + Format(17 + (Riga * 2), "00"), String.Empty)     '.Dt19 = String.Empty
                        SetProp(ListaDati(0), "Tn" + Format(Riga * 2, "00"), 0)
                        SetProp(ListaDati(0), "Tn" + Format(Riga * 2 + 1, "00"), 0)
                    Next
                    ' Any event type other than 1 or 2 leaves the slots just cleared.
                    Select Case CBTipoEvento.Valore

                        Case 1 ' Inizio ricaduta

                            Call CalcolaPeriodiINPSInizio()

                        Case 2 ' Continuazione

                            Call CalcolaPeriodiINPSContinuazione()

                    End Select
                End If
                ' The Catch also resets the semaphore, so an exception does not leave this routine
                ' permanently blocked.
                m_SemaforoINPS = E_Semaforo.Verde
            End If

        Catch ex As Exception
            m_SemaforoINPS = E_Semaforo.Verde
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CalcolaPeriodiAzienda()

        Try
            If m_SemaforoAzienda = E_Semaforo.Verde Then
                m_SemaforoAzienda = E_Semaforo.Rosso
                If CHRicalcola.Checked = True Or m_Ricalcola = True Then

                    ' The section's date pairs run from PrimoDTSezAzienda to UltimoDTSezAzienda (7 rows).
                    For Riga As Integer = cCostantiLocali.PrimaRigaSezAzienda To (cCostantiLocali.UltimoDTSezAzienda - cCostantiLocali.PrimoDTSezAzienda + 1) \ 2

                        ' Row R maps to Dt(PrimoDT+2R-2) and Dt(PrimoDT+2R-1), so row 1 is
                        ' PrimoDTSezAzienda and the next slot. Integer division by 2 turns the
                        ' slot span into a row count and drops an odd leftover slot. Unlike the
                        ' INPS routine, the Tn slots are not cleared here.
                        SetProp(ListaDati(0), "Dt" + Format(cCostantiLocali.PrimoDTSezAzienda - 1 + (Riga * 2) - 1, "00"), String.Empty)
                        SetProp(ListaDati(0), "Dt" + Format(cCostantiLocali.PrimoDTSezAzienda - 1 + (Riga * 2), "00"), String.Empty)

                    Next

                    Select Case CBTipoEvento.Valore

                        Case 1 ' Inizio ricaduta

                            Call CalcolaPeriodiAziendaInizio()

                        Case 2 ' Continuazione

                            Call CalcolaPeriodiAziendaContinuazione()

                    End Select

                End If
                m_SemaforoAzienda = E_Semaforo.Verde
                ' Copies ListaDati back into the form controls after every unblocked call, even
                ' when no recalculation was requested. It is skipped when an exception occurs.
                cGestInput.CaricaDatiControlli(ListaDati, Me)
            End If


        Catch ex As Exception
            m_SemaforoAzienda = E_Semaforo.Verde
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CalcolaPeriodiAziendaInizio()


        ' Riga counts the rows written so far, and row R targets Dt(PrimoDT+2R) and
        ' Dt(PrimoDT+2R+1).
        Dim Riga As Integer = 0
        Dim PrimoDTSezAzienda As Integer = cCostantiLocali.PrimoDTSezAzienda
        Dim SecondoDTSezAzienda As Integer = cCostantiLocali.PrimoDTSezAzienda + 1
        Dim PrimoTNSezAzienda As Integer = cCostantiLocali.PrimoTNSezAzienda
        Dim PrimoNDSezAzienda As Integer = cCostantiLocali.PrimoNDSezAzienda

        ' Exceptions are swallowed silently, so any rows written before the failure stay in place.
        Try

            With ListaDati(0)

                Select Case CBCodEvento.Valore

                    Case 1, 3, 2

                        ' Cases are tested in order. Fewer than 1 day writes nothing, 1 to 3 days
                        ' put the whole span in row 0, and longer spans put only Dt01 to Dt01+2
                        ' days in row 0.
                        Select Case .Tn01  'CPgiorni

                            Case Is < 1


                            Case Is <= 3
                                SetProp(ListaDati(0), "Dt" + Format(PrimoDTSezAzienda, "00"), .Dt01)
                                SetProp(ListaDati(0), "Dt" + Format(SecondoDTSezAzienda, "00"), .Dt02)

                                ' ContaOreGiorni receives the index of the row just written,
                                ' before Riga advances.
                                ContaOreGiorni(Riga)
                                Riga += 1

                            Case Else

                                SetProp(ListaDati(0), "Dt" + Format(PrimoDTSezAzienda, "00"), .Dt01)
                                SetProp(ListaDati(0), "Dt" + Format(SecondoDTSezAzienda, "00"), CStr(DateAdd(DateInterval.Day, 2, .Dt01)))

                                ContaOreGiorni(Riga)
                                Riga += 1

                        End Select

                End Select

                Select Case CBCodEvento.Valore

                    Case 1, 2, 3

                        ' Continues after row 0. Up to 3 days adds nothing, 4 to 20 days adds one
                        ' row from day 4 to Dt02, and longer spans add day 4 to day 20 and then
                        ' day 21 to Dt02. For example, with Tn01 = 25 and Dt01 on day 1, the rows
                        ' become day 1 to 3, day 4 to 20, and day 21 to Dt02.
                        Select Case .Tn01  'CPgiorni

                            Case Is <= 3


                            Case Is <= 20

                                SetProp(ListaDati(0), "Dt" + Format(PrimoDTSezAzienda + (Riga * 2), "00"), CStr(DateAdd(DateInterval.Day, 3, .Dt01)))
                                SetProp(ListaDati(0), "Dt" + Format(SecondoDTSezAzienda + (Riga * 2), "00"), .Dt02)

                                ContaOreGiorni(Riga)
                                Riga += 1

                            Case Else

                                SetProp(ListaDati(0), "Dt" + Format(PrimoDTSezAzienda + (Riga * 2), "00"), CStr(DateAdd(DateInterval.Day, 3, .Dt01)))
                                SetProp(ListaDati(0), "Dt" + Format(SecondoDTSezAzienda + (Riga * 2), "00"), CStr(DateAdd(DateInterval.Day, 19, .Dt01)))

                                ContaOreGiorni(Riga)
                                Riga += 1

                                SetProp(ListaDati(0), "Dt" + Format(PrimoDTSezAzienda + (Riga * 2), "00"), CStr(DateAdd(DateInterval.Day, 20, .Dt01)))
                                SetProp(ListaDati(0), "Dt" + Format(SecondoDTSezAzienda + (Riga * 2), "00"), .Dt02)

                                ContaOreGiorni(Riga)
                                Riga += 1

                        End Select

                    Case 4

                        ' Codes 4 and 5 leave row 0 empty and put the whole span Dt01 to Dt02 in
                        ' row 1.
                        Riga += 1

                        SetProp(ListaDati(0), "Dt" + Format(PrimoDTSezAzienda + (Riga * 2), "00"), .Dt01)
                        SetProp(ListaDati(0), "Dt" + Format(SecondoDTSezAzienda + (Riga * 2), "00"), .Dt02)

                        ContaOreGiorni(Riga)

                    Case 5

                        Riga += 1

                        SetProp(ListaDati(0), "Dt" + Format(PrimoDTSezAzienda + (Riga * 2), "00"), .Dt01)
                        SetProp(ListaDati(0), "Dt" + Format(SecondoDTSezAzienda + (Riga * 2), "00"), .Dt02)

                        ContaOreGiorni(Riga)

                End Select

            End With

        Catch ex As Exception

        End Try

    End Sub

End Class
