' These methods turn per-cost-centre totals into F24 tax rows for the Erario section. Each Genera
' method walks the totalizers in Me.llTotCC and reads fixed indexes of Tot.TNumDP, or the F24.AE
' values. When an amount is non-zero and Parametri.Periodo falls in the method's date window, it
' builds an F24.F24Dati tagged with Tot.CodiceCC and appends it to the shared F24.ListaTributi.
' The methods only append and never remove or merge, so the call order fixes the row order and a
' repeated call adds the same rows again. Me.llTotCC, Me.Mese, Me.Anno and Parametri.Periodo must
' be set before any call.
Imports SyriVio
Imports ClosedXML
Imports RenvoLin
Imports C1.Win.C1FlexGrid
Imports BrisaLia
Imports EvmeLin
Imports APWEntityARCH
Imports FENRegistroEventiCore
Imports FeniceUCCore.Utilità

Partial Public Class ClsF24Tributi

    ''' <summary>
    ''' Adds code "1630" rows with reference year "00/" plus the previous year, from two separate
    ''' totals (indexes 1217 and 1221). Each non-zero total gives its own row, so a cost centre can
    ''' get up to two rows.
    ''' </summary>
    Public Sub Genera1630()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim CodiceCC As String = Tot.CodiceCC
            ' A zero total is skipped, so no empty rows reach the list.
            If Not Tot.TNumDP(1217) = 0 Then
                Dim key As String = String.Empty
                ' The first amount argument gets the raw total and the second gets the total
                ' rounded to two decimals, or 0 if that is negative. For example, Anno "2024" and
                ' a total of -5.5 give year "00/2023", first amount -5.5 and second amount 0.
                Dim c As New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1630", Me.Mese, "00/" & (Val(Right(Me.Anno, 4)) - 1), Tot.TNumDP(1217),
                                         IIf(System.Math.Round(Tot.TNumDP(1217), 2) >= 0, System.Math.Round(Tot.TNumDP(1217), 2), 0),
                                         0,
                                         0, 0, 0, False, False, True, "", "", "", "", "")
                With c
                    .CentriDiCosto = CodiceCC
                End With
                If Not IsNothing(c) Then
                    F24.ListaTributi.Add(c)
                End If
            End If
            ' Same construction as the 1217 block but fed by index 1221; both blocks use the same
            ' month and year.
            If Not Tot.TNumDP(1221) = 0 Then
                Dim key As String = String.Empty
                Dim c As New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1630", Me.Mese, "00/" & (Val(Right(Me.Anno, 4)) - 1), Tot.TNumDP(1221),
                                         IIf(System.Math.Round(Tot.TNumDP(1221), 2) >= 0, System.Math.Round(Tot.TNumDP(1221), 2), 0),
                                         0,
                                         0, 0, 0, False, False, True, "", "", "", "", "")
                With c
                    .CentriDiCosto = CodiceCC
                End With
                If Not IsNothing(c) Then
                    F24.ListaTributi.Add(c)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' From period 201507 on, a negative total at index 2050 becomes a code "1631" row. The row has
    ''' an empty month and year "00/" plus the previous year.
    ''' </summary>
    Public Sub Genera1631()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing
            Dim CodiceCC As String = Tot.CodiceCC
            ' Periodo is compared as text. For six-character year-month strings such as "201506"
            ' and "201507", text order matches calendar order.
            If Parametri.Periodo >= "201507" Then
                If Tot.TNumDP(2050) < 0 Then
                    ' Only negative totals reach this line, so the absolute value rounded to two
                    ' decimals goes into the third amount slot, and the first two slots are 0. For
                    ' example, -80.456 becomes 80.46.
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1631", "", "00/" & (Val(Right(Me.Anno, 4)) - 1), 0, 0,
                                        IIf(System.Math.Abs(System.Math.Round(Tot.TNumDP(2050), 2)) >= 0, System.Math.Abs(System.Math.Round(Tot.TNumDP(2050), 2)), 0),
                                        0, 0, 0, False, False, True, "", "", "", "", "")

                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                End If
            End If
            ' c stays Nothing whenever the period or the sign test fails, and in that case nothing
            ' is added for this cost centre.
            If Not IsNothing(c) Then
                F24.ListaTributi.Add(c)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same pattern as Genera1631 for code "1632" and index 2053, but the year argument is Me.Anno
    ''' unchanged instead of the previous year.
    ''' </summary>
    Public Sub Genera1632()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing
            Dim CodiceCC As String = Tot.CodiceCC
            If Parametri.Periodo >= "201507" Then
                If Tot.TNumDP(2053) < 0 Then
                    ' The absolute rounded value goes into the third amount slot, with an empty
                    ' month.
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1632", "", Me.Anno, 0, 0,
                                        IIf(System.Math.Abs(System.Math.Round(Tot.TNumDP(2053), 2)) >= 0, System.Math.Abs(System.Math.Round(Tot.TNumDP(2053), 2)), 0),
                                        0, 0, 0, False, False, True, "", "", "", "", "")

                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                End If
            End If
            If Not IsNothing(c) Then
                F24.ListaTributi.Add(c)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same pattern as Genera1632 for code "1633" and index 2054, using Me.Anno and an empty month.
    ''' </summary>
    Public Sub Genera1633()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing
            Dim CodiceCC As String = Tot.CodiceCC
            If Parametri.Periodo >= "201507" Then
                If Tot.TNumDP(2054) < 0 Then
                    ' Only negative totals reach this line; their magnitude, rounded to two
                    ' decimals, fills the third amount slot.
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1633", "", Me.Anno, 0, 0,
                                        IIf(System.Math.Abs(System.Math.Round(Tot.TNumDP(2054), 2)) >= 0, System.Math.Abs(System.Math.Round(Tot.TNumDP(2054), 2)), 0),
                                        0, 0, 0, False, False, True, "", "", "", "", "")

                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                End If


            End If
            If Not IsNothing(c) Then
                F24.ListaTributi.Add(c)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Code "1655" rows follow one rule before period 201407 and another from then on. In the later
    ''' rule, the 1852 total and the 1110 total can each add a row for the same cost centre.
    ''' </summary>
    Public Sub Genera1655()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim CodiceCC As String = Tot.CodiceCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing
            ' Before 201407, any non-zero total at index 1852 goes into the third slot with its
            ' sign kept, so a negative amount stays negative there.
            If Parametri.Periodo < "201407" Then
                If Not Tot.TNumDP(1852) = 0 Then
                    ' Each branch adds its row right away, so when c is reassigned further down,
                    ' no earlier row is lost.
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1655", Me.Mese, Me.Anno, 0, 0, System.Math.Round(Tot.TNumDP(1852), 2), 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                End If
            Else
                ' From 201407 the sign picks the slot: a positive total goes into the third slot,
                ' and a negative total is negated into the second slot. A zero total adds nothing.
                If Tot.TNumDP(1852) > 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1655", Me.Mese, Me.Anno, 0, 0, System.Math.Round(Tot.TNumDP(1852), 2), 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                ElseIf Tot.TNumDP(1852) < 0 Then
                    ' Negating before rounding puts a positive number in the second slot; for
                    ' example, -12.347 becomes 12.35.
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1655", Me.Mese, Me.Anno, 0, System.Math.Round(-Tot.TNumDP(1852), 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                End If
                ' A positive total at index 1110 adds a separate row with the same rounded value
                ' in both the first and second slots. Genera1703 also reads index 1110.
                If Tot.TNumDP(1110) > 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1655", Me.Mese, Me.Anno, System.Math.Round(Tot.TNumDP(1110), 2), System.Math.Round(Tot.TNumDP(1110), 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                End If

            End If


        Next
    End Sub
    ''' <summary>
    ''' Up to and including period 202012, a positive total at index 2048 becomes a code "1699" row
    ''' with the amount in the third slot.
    ''' </summary>
    Public Sub Genera1699()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim CodiceCC As String = Tot.CodiceCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing
            ' The upper bound is inclusive, so "202012" still qualifies and "202101" does not.
            If Parametri.Periodo <= "202012" Then
                If Tot.TNumDP(2048) > 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1699", Me.Mese, Me.Anno, 0, 0, System.Math.Round(Tot.TNumDP(2048), 2), 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                End If
            End If
            If Not IsNothing(c) Then
                F24.ListaTributi.Add(c)
            End If

        Next
    End Sub

    ''' <summary>
    ''' From period 202007 on, code "1701" rows come from up to three totals (indexes 1103, 1113
    ''' and, from 202101, 2049). Each one adds its own row for the cost centre.
    ''' </summary>
    Public Sub Genera1701()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim CodiceCC As String = Tot.CodiceCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing
            ' The test on index 1103 splits by sign the same way as in Genera1655: a positive
            ' value goes into the third slot, a negative value negated goes into the second slot,
            ' and zero is skipped.
            If Parametri.Periodo >= "202007" Then
                If Tot.TNumDP(1103) > 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1701", Me.Mese, Me.Anno, 0, 0, System.Math.Round(Tot.TNumDP(1103), 2), 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                ElseIf Tot.TNumDP(1103) < 0 Then
                    ' The value is negated before rounding, so the second slot holds a positive
                    ' magnitude.
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1701", Me.Mese, Me.Anno, 0, System.Math.Round(-Tot.TNumDP(1103), 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")

                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                End If
                ' A positive total at index 1113 adds a row with the rounded amount in both the
                ' first and second slots.
                If Tot.TNumDP(1113) > 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1701", Me.Mese, Me.Anno, System.Math.Round(Tot.TNumDP(1113), 2), System.Math.Round(Tot.TNumDP(1113), 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                End If
                ' This nested window narrows the outer 202007 window, so this row appears only
                ' from period 202101 on.
                If Parametri.Periodo >= "202101" Then
                    If Tot.TNumDP(2049) > 0 Then
                        ' This row uses the current month but year "00/" plus the previous year.
                        ' For example, Anno "2021" gives "00/2020", and the rounded amount goes
                        ' only into the second slot.
                        c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1701", Me.Mese, "00/" & (Val(Right(Me.Anno, 4)) - 1), 0, System.Math.Round(Tot.TNumDP(2049), 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                        With c
                            .CentriDiCosto = CodiceCC
                        End With
                        If Not IsNothing(c) Then
                            F24.ListaTributi.Add(c)
                        End If
                    End If
                End If

            End If

        Next
    End Sub
    ''' <summary>
    ''' From period 202501 on, the total at index 3447 becomes a code "1702" row, with the slot
    ''' chosen by its sign.
    ''' </summary>
    Public Sub Genera1702()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim CodiceCC As String = Tot.CodiceCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing
            ' A total of zero at index 3447 adds nothing, even inside the period window.
            If Parametri.Periodo >= "202501" Then
                If Tot.TNumDP(3447) > 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1702", Me.Mese, Me.Anno, 0, 0, System.Math.Round(Tot.TNumDP(3447), 2), 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                ElseIf Tot.TNumDP(3447) < 0 Then
                    ' A negative total is negated and rounded into the second slot; for example,
                    ' -7.004 becomes 7.
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1702", Me.Mese, Me.Anno, 0, System.Math.Round(-Tot.TNumDP(3447), 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                End If

            End If

        Next
    End Sub

    ''' <summary>
    ''' From period 202501 on, up to three totals (indexes 3073, 3072 and 3071) each add a code
    ''' "1704" row for the same cost centre.
    ''' </summary>
    Public Sub Genera1704()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim CodiceCC As String = Tot.CodiceCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing
            ' Index 3073 follows the sign split: a positive value goes into the third slot, a
            ' negative value negated goes into the second slot.
            If Parametri.Periodo >= "202501" Then
                If Tot.TNumDP(3073) > 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1704", Me.Mese, Me.Anno, 0, 0, System.Math.Round(Tot.TNumDP(3073), 2), 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                ElseIf Tot.TNumDP(3073) < 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1704", Me.Mese, Me.Anno, 0, System.Math.Round(-Tot.TNumDP(3073), 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                End If
                ' A positive total at index 3072 gives a row with the same rounded amount in the
                ' first and second slots.
                If Tot.TNumDP(3072) > 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1704", Me.Mese, Me.Anno, System.Math.Round(Tot.TNumDP(3072), 2), System.Math.Round(Tot.TNumDP(3072), 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                End If
                ' A positive total at index 3071 is dated "00/" plus the previous year instead of
                ' Me.Anno, and its amount goes only into the second slot.
                If Tot.TNumDP(3071) > 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1704", Me.Mese, "00/" & (Val(Right(Me.Anno, 4)) - 1), 0, System.Math.Round(Tot.TNumDP(3071), 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                End If

            End If

        Next
    End Sub

    ''' <summary>
    ''' From period 202412 on, the total at index 1110 becomes a code "1703" row, with the slot
    ''' chosen by sign. Genera1655 also reads this index, so calling both methods can produce rows
    ''' from the same total.
    ''' </summary>
    Public Sub Genera1703()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim CodiceCC As String = Tot.CodiceCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing
            ' The start bound is "202412", one month earlier than the "202501" window of
            ' Genera1702 and Genera1704.
            If Parametri.Periodo >= "202412" Then
                If Tot.TNumDP(1110) > 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1703", Me.Mese, Me.Anno, 0, 0, System.Math.Round(Tot.TNumDP(1110), 2), 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                ElseIf Tot.TNumDP(1110) < 0 Then
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1703", Me.Mese, Me.Anno, 0, System.Math.Round(-Tot.TNumDP(1110), 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                    If Not IsNothing(c) Then
                        F24.ListaTributi.Add(c)
                    End If
                End If


            End If

        Next
    End Sub

    ''' <summary>
    ''' Only in November periods, a non-zero F24.AE.N03 adds a code "1712" row with month "0012" and
    ''' year Me.Anno.
    ''' </summary>
    Public Sub Genera1712()

        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim CodiceCC As String = Tot.CodiceCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing

            ' Substring(4, 2) reads the fifth and sixth characters, for example "11" from
            ' "202411". A Periodo shorter than six characters makes this call throw.
            If Parametri.Periodo.Substring(4, 2) = "11" Then
                If Nz(F24.AE.N03, 0, True) <> 0 Then
                    ' The amount comes from F24.AE.N03, not from Tot. Each cost centre therefore
                    ' gets a row with the same unrounded amount in both the first and second
                    ' slots, differing only in CentriDiCosto.
                    c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1712", "0012", Me.Anno, F24.AE.N03, F24.AE.N03, 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                    With c
                        .CentriDiCosto = CodiceCC
                    End With
                End If
            End If
            If Not IsNothing(c) Then
                F24.ListaTributi.Add(c)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Only in November periods, F24.AE.N04 adds one row per cost centre, all dated "12/" plus the
    ''' previous year. The sign of the amount and the period choose the tribute code and the slot.
    ''' </summary>
    Public Sub Genera1713()

        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim CodiceCC As String = Tot.CodiceCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing

            ' As in Genera1712, the value read does not depend on Tot, so every cost centre gets
            ' the same amount.
            If Parametri.Periodo.Substring(4, 2) = "11" Then
                If Nz(F24.AE.N04, 0, True) <> 0 Then
                    If Nz(F24.AE.N04, 0, True) > 0 Then
                        ' A positive value gets code "1713" and month "0012", with the rounded
                        ' amount in the first and second slots. For example, Anno "2024" gives
                        ' year "12/2023".
                        c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1713", "0012", "12/" & (CType(Right(Anno, 4), Double) - 1), Math.Round(F24.AE.N04.Value, 2), Math.Round(F24.AE.N04.Value, 2), 0, 0, 0, 0, False, False, True, "", "", "", "", "")
                        With c
                            .CentriDiCosto = CodiceCC
                        End With
                    ElseIf Parametri.Periodo >= "201507" Then
                        ' This test converts the whole Anno string to a number, while the year
                        ' argument converts only its last four characters.
                        If CType(Anno, Double) >= 2016 Then
                            ' From 201507, for Anno 2016 and later, a negative value is filed
                            ' under code 1627 in the third slot with its sign kept and an empty
                            ' month. The code is passed as a number, not a string.
                            c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, 1627, "", "12/" & (CType(Right(Anno, 4), Double) - 1), 0, 0, Math.Round(F24.AE.N04.Value, 2), 0, 0, 0, False, False, True, "", "", "", "", "")
                            With c
                                .CentriDiCosto = CodiceCC
                            End With
                        Else
                            c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, 6781, "", "12/" & (CType(Right(Anno, 4), Double) - 1), 0, 0, Math.Round(F24.AE.N04.Value, 2), 0, 0, 0, False, False, True, "", "", "", "", "")
                            With c
                                .CentriDiCosto = CodiceCC
                            End With
                        End If
                    Else
                        ' Before period 201507, a negative value always goes under code 6781, in
                        ' the same slot layout as the 1627 branch.
                        c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, 6781, "", "12/" & (CType(Right(Anno, 4), Double) - 1), 0, 0, Math.Round(F24.AE.N04.Value, 2), 0, 0, 0, False, False, True, "", "", "", "", "")
                        With c
                            .CentriDiCosto = CodiceCC
                        End With
                    End If
                End If
            End If
            If Not IsNothing(c) Then
                F24.ListaTributi.Add(c)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A non-zero total at index 1197 becomes a code "1845" row with Me.Mese and Me.Anno. The first
    ''' slot gets the raw total, and the second gets the total rounded, or 0 if that is negative.
    ''' </summary>
    Public Sub Genera1845()
        For Each Tot As F24.TotalizzatoreCentrodiCosto In Me.llTotCC
            Dim CodiceCC As String = Tot.CodiceCC
            Dim key As String = String.Empty
            Dim c As F24.F24Dati = Nothing
            If Not Tot.TNumDP(1197) = 0 Then
                ' For example, a total of -3.2 gives first amount -3.2 and second amount 0, while
                ' 41.236 gives 41.236 and 41.24.
                c = New F24.F24Dati(Variabili.F24Sezione.Erario, key, "1845", Me.Mese, Me.Anno, Tot.TNumDP(1197),
                                    IIf(System.Math.Round(Tot.TNumDP(1197), 2) >= 0, System.Math.Round(Tot.TNumDP(1197), 2), 0),
                                    0, 0, 0, 0, False, False, True, "", "", "", "", "")
                With c
                    .CentriDiCosto = CodiceCC
                End With
            End If
            ' c is Nothing only when the index 1197 total is zero, so each cost centre adds at
            ' most one row here.
            If Not IsNothing(c) Then
                F24.ListaTributi.Add(c)
            End If

        Next
    End Sub

End Class
