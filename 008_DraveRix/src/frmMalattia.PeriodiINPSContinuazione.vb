' Splits the date range Dt01–Dt02 of the first ListaDati record into numbered date slots, choosing
' the slots and the split points from the event code in CBCodEvento and from day counts. Slot n is
' a pair of properties named Dt plus two digits: the start is PrimoDTSezINPS + (n-1)*2 and the end
' is one higher. These are read and written by name through GetProp and SetProp. A first pass puts
' short periods into slot 1 and stores their length in Tn03. A second pass fills later slots by
' event code and calls Indennizzabili with each slot number minus one, right after that slot is
' written.
Imports APWEntity.ComboBoxHelper
Imports FeniceUCCore.Utilità
Imports FeniceUCCore
Imports FENRegistroEventiCore
Imports EvmeLin
Imports MiriMex
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports Microsoft.SqlServer
Imports Microsoft.EntityFrameworkCore.Metadata.Internal
Imports System.Drawing.Drawing2D
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Text
Imports C1.C1Excel
Imports C1.Win.Excel
Imports ClosedXML.Excel

Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs UCGGTot.Testo to hold integer text, ListaDati to hold at least one record, and Dt01
    ''' and Dt02 to convert to dates, or CInt or CDate throws.
    ''' </summary>
    Private Sub CalcolaPeriodiINPSContinuazione()

        Dim nNumGG As Integer
        Dim nGGDaSorg As Integer
        Dim nGGAgg As Integer
        Dim nDT As Integer
        Dim nDTFine As Integer

        Dim nGGTot As Integer

        Dim nDTSezINPSIniz As Integer
        Dim nDTFineSezINPS As Integer

        nGGTot = CInt(UCGGTot.Testo)

        '---
        nDTSezINPSIniz = cCostantiLocali.PrimoDTSezINPS
        ' Start and end fields of a slot are adjacent, so slot 2 uses PrimoDTSezINPS+2 and
        ' PrimoDTSezINPS+3.
        nDTFineSezINPS = cCostantiLocali.PrimoDTSezINPS + 1
        '---

        Try
            With ListaDati(0)

                ' The first pass and event 1 branch on this sum, while events 2 and 3 branch on
                ' Tn01 alone.
                nGGDaSorg = .Tn01 + nGGTot

                Select Case Me.CBCodEvento.Valore

                    Case 1, 3, 2
                        ' A sum of zero or below matches neither case, so slot 1 is left
                        ' untouched.
                        If nGGTot < 3 Then
                            Select Case nGGDaSorg
                                Case 1 To 3
                                    nNumGG = 1
                                    SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), .Dt01)
                                    SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), .Dt02)
                                    ' The count is inclusive, so equal start and end dates give 1.
                                    .Tn03 = DateDiff(DateInterval.Day, CDate(GetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"))), CDate(GetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00")))) + 1
                                Case Is > 3
                                    nNumGG = 1
                                    SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), .Dt01)
                                    ' The end is Dt01 plus (2 - nGGTot) days: nGGTot 0 gives
                                    ' Dt01+2 and Tn03 3, and nGGTot 2 gives Dt01 and Tn03 1, so
                                    ' slot 1 plus nGGTot covers three days.
                                    SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 2 - nGGTot, CDate(.Dt01))))
                                    .Tn03 = DateDiff(DateInterval.Day, CDate(GetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"))), CDate(GetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00")))) + 1
                            End Select
                        End If
                End Select

                Select Case Me.CBCodEvento.Valore
                    Case 1
                        Select Case nGGDaSorg
                            Case Is <= 3
                                'Niente
                            Case 4 To 20
                                nNumGG = 2
                                ' The start skips whatever part of the first three days nGGTot has
                                ' not already counted: nGGTot 0 gives Dt01+3, nGGTot 1 gives
                                ' Dt01+2, and 3 or more gives Dt01.
                                SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, Val(nGGTot)), CDate(.Dt01))))
                                SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), .Dt02)
                                Indennizzabili(nNumGG - 1)

                            Case Else
                                If nGGTot < 20 Then
                                    nNumGG = 2
                                    SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, Val(nGGTot)), CDate(.Dt01))))
                                    ' The end is Dt01 plus 19 minus the smaller of nDTFineSezINPS
                                    ' and nGGTot, so nGGTot 5 with a larger nDTFineSezINPS ends at
                                    ' Dt01+14.
                                    SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 19 - Min(nDTFineSezINPS, Val(nGGTot)), CDate(.Dt01))))
                                    Indennizzabili(nNumGG - 1)
                                    nNumGG = 4
                                    ' Reads back the end field of slot 2, written just above, so
                                    ' slot 4 starts the next day; slot 2 must be written first.
                                    SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 1, CDate(GetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + 2, "00"))))))
                                    SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), .Dt02)
                                    Indennizzabili(nNumGG - 1)
                                Else
                                    ' With 20 or more days already counted, the whole period goes
                                    ' into slot 4.
                                    nNumGG = 4
                                    SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), .Dt01)
                                    SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), .Dt02)
                                    Indennizzabili(nNumGG - 1)
                                End If
                        End Select
                    Case 2
                        ' The test uses Tn01 only, not the sum with nGGTot.
                        If .Tn01 <= 3 Then
                            'Niente
                        Else
                            nNumGG = 8
                            SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, Val(nGGTot)), CDate(.Dt01))))
                            SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), .Dt02)
                            Indennizzabili(nNumGG - 1)
                        End If
                    Case 3
                        Select Case .Tn01
                            Case Is <= 3
                                'Niente
                            Case Is <= 20
                                nNumGG = 6
                                SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, Val(nGGTot)), CDate(.Dt01))))
                                SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), .Dt02)
                                Indennizzabili(nNumGG - 1)
                            Case Else
                                If nGGTot < 20 Then
                                    nNumGG = 6
                                    SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 3 - Min(3, Val(nGGTot)), CDate(.Dt01))))
                                    ' Same split as the short branch: nGGTot 5 ends this slot at
                                    ' Dt01+14.
                                    SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 19 - Min(19, Val(nGGTot)), CDate(.Dt01))))
                                    Indennizzabili(nNumGG - 1)
                                    nNumGG = 8
                                    ' Continues from the value in field Dt29, which must convert
                                    ' to a date, and starts slot 8 one day later.
                                    SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), CStr(DateAdd(DateInterval.Day, 1, CDate(GetProp(ListaDati(0), "Dt" & Format(29, "00"))))))
                                    SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), .Dt02)
                                    Indennizzabili(nNumGG - 1)
                                Else
                                    nNumGG = 8
                                    SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), .Dt01)
                                    SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), .Dt02)
                                    Indennizzabili(nNumGG - 1)
                                End If
                        End Select
                    Case 4
                        ' Events 4 and 5 copy the whole period into slots 10 and 11 without
                        ' checking day counts; any other event writes nothing in this pass.
                        nNumGG = 10
                        SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), .Dt01)
                        SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), .Dt02)
                        Indennizzabili(nNumGG - 1)
                    Case 5
                        nNumGG = 11
                        SetProp(ListaDati(0), "Dt" & Format(nDTSezINPSIniz + (nNumGG - 1) * 2, "00"), .Dt01)
                        SetProp(ListaDati(0), "Dt" & Format(nDTFineSezINPS + (nNumGG - 1) * 2, "00"), .Dt02)
                        Indennizzabili(nNumGG - 1)
                End Select
            End With

        Catch ex As Exception
            ' Rethrowing keeps the stack trace; properties written before the failure stay set, so
            ' the record can be left partly split.
            Throw
        End Try

    End Sub

End Class
