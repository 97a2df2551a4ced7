' CaricaDati turns a selector code into the text of one UniEMENS field. It upper-cases the
' selector and runs the matching Case, which reads GenDP values, the first row of AnagraficaDP or
' AE.dataTable, list lookups, or the helpers CalcMatricola, Trascodifica, Decodifica and
' TotalizzaPercipiente, then formats the result. Several cases choose their rule by comparing the
' processing period with a yyyyMM threshold. A selector with no matching Case, or a branch that
' sets nothing, returns an empty string. Any exception is logged to ListaErrori and the function
' still returns whatever RetVal held at that moment.
Imports RenvoLin.ADODB
Imports System.Xml
Imports APWUtility

Partial Module UniEMENS

    ''' <summary>
    ''' RetVal is untyped, so branches that assign a number such as Day(d1) are turned into text
    ''' only by the String return type. The members read from rq (DP, ordinamento, Sottochiave) are
    ''' resolved late-bound at run time.
    ''' </summary>
    Private Function CaricaDati(ByVal Selettore As String, ByVal rq As Object, ByVal Parent As XmlElement) As String
        Dim RetVal, ret, d1, d2
        Dim DescrCodPosIncCassa As String = "", CodPosIncCassa As String = ""
        Dim ris, Dipartimento, Cimento, AnnoCimento
        Dim Capienza, fascia As Integer
        Dim Precario As Boolean

        Dim rsTrascodifiche As Object

        Try
            ' The empty start value is what unmatched selectors and conditional branches return
            ' when none of their conditions hold.
            RetVal = ""
            Select Case UCase(Selettore)
                Case "747"
                    ' Format with "yyyyMM" gives a six-digit string, so the text comparison orders
                    ' periods by date. From 202603 on, the value is blanked when GenDP(101) is "0"
                    ' or empty. Otherwise, and for every earlier period, it is the GenDP entry
                    ' whose index is Val(rq.DP).
                    If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202603" Then
                        Select Case GenDP(101).valore
                            Case "0", ""
                                RetVal = ""
                            Case Else
                                RetVal = GenDP(Val(rq.DP)).valore
                        End Select
                    Else
                        RetVal = GenDP(Val(rq.DP)).valore
                    End If

                Case "AM3", "267", "268", "AM3P", "267MP", "268MP"
                    ' All six selectors start from this date text, read as dd/mm/yyyy: the month
                    ' is characters 4-5 and the year starts at character 7. AM3 matches no inner
                    ' Case and returns the text unchanged.
                    RetVal = Nz(AM.GetVal(3), "00/00/0000")
                    Select Case UCase(Selettore)
                        Case "267"
                            ' For 267 the day of GenDP(267) is returned only if that date is in
                            ' the reference month. Example: reference "15/04/2024" gives month 4
                            ' and year 2024, so 20/04/2024 returns 20 and any date in May returns
                            ' "".
                            If IsDate(GenDP(267).valore) Then
                                d1 = CDate(GenDP(267).valore)
                                If Month(d1) = Val(Mid(RetVal, 4, 2)) And Year(d1) = Val(Mid(RetVal, 7)) Then
                                    ' With GenDP(2200) = "P" and GenDP(260) in the same month, the
                                    ' earlier of the two days wins. For example, 260 on day 10 and
                                    ' 267 on day 20 returns 10. If 260 is missing or in another
                                    ' month, 267's day is used.
                                    If Trim(GenDP(2200).valore) = "P" Then
                                        If IsDate(GenDP(260).valore) Then
                                            d2 = CDate(GenDP(260).valore)
                                            If Month(d2) = Val(Mid(RetVal, 4, 2)) And Year(d2) = Val(Mid(RetVal, 7)) Then
                                                If Day(d2) < Day(d1) Then
                                                    RetVal = Day(d2)
                                                Else
                                                    RetVal = Day(d1)  'NuovoCF (rimosso P) da modificare
                                                End If
                                            Else
                                                RetVal = Day(d1)
                                            End If
                                        Else 'NuovoCF (rimosso P) da modificare
                                            RetVal = Day(d1)  'NuovoCF (rimosso P) da modificare
                                        End If
                                    Else
                                        RetVal = Day(d1)
                                    End If
                                Else
                                    RetVal = ""
                                End If
                            Else
                                RetVal = ""
                            End If

                        Case "268"
                            ' Same month and year check as 267, applied to GenDP(268), with no
                            ' comparison against a second date.
                            If IsDate(GenDP(268).valore) Then
                                d1 = CDate(GenDP(268).valore)
                                If Month(d1) = Val(Mid(RetVal, 4, 2)) And Year(d1) = Val(Mid(RetVal, 7)) Then
                                    RetVal = Day(d1)
                                Else
                                    RetVal = ""
                                End If
                            Else
                                RetVal = ""
                            End If

                        Case "AM3P"
                            ' Only a ten-character date is reshaped to yyyy-mm, e.g. "15/04/2024"
                            ' becomes "2024-04". The default "00/00/0000" also has ten characters
                            ' and becomes "0000-00".
                            If Len(RetVal) = 10 Then
                                RetVal = Right(RetVal, 4) & "-" & Mid(RetVal, 4, 2)
                            Else
                                RetVal = ""
                            End If

                        Case "267MP"
                            If IsDate(GenDP(267).valore) Then
                                d1 = CDate(GenDP(267).valore)
                                ' Unlike 267, the date is compared with the month ("M") and year
                                ' ("A") that CalcolaMesePrecedente derives from the reference
                                ' date, not with the reference month itself.
                                Dim MeseINPS As Integer = CalcolaMesePrecedente(RetVal, "M")
                                Dim AnnoINPS As Integer = CalcolaMesePrecedente(RetVal, "A")
                                If Val(Month(d1)) = MeseINPS And Year(d1) = AnnoINPS Then
                                    RetVal = Day(d1)
                                Else
                                    RetVal = ""
                                End If
                            Else
                                RetVal = ""
                            End If

                        Case "268MP"
                            If IsDate(GenDP(268).valore) Then
                                d1 = CDate(GenDP(268).valore)
                                ' Same rule as 267MP, applied to GenDP(268).
                                Dim MeseINPS As Integer = CalcolaMesePrecedente(RetVal, "M")
                                Dim AnnoINPS As Integer = CalcolaMesePrecedente(RetVal, "A")
                                If Val(Month(d1)) = MeseINPS And Year(d1) = AnnoINPS Then
                                    RetVal = Day(d1)
                                Else
                                    RetVal = ""
                                End If
                            Else
                                RetVal = ""
                            End If

                    End Select

                Case "S12"
                    RetVal = Trim(Nz(AP.AnagraficaDP.Rows(0).Item("s12"), ""))

                    ' Drops the last two characters of values longer than two, trims, and keeps at
                    ' most ten characters. This keeps the StrDup count below from going negative.
                    ' Example: "1234567AB" becomes "1234567" and then "0001234567"; an empty value
                    ' becomes ten zeros.
                    If Len(RetVal) > 2 Then RetVal = Left(Trim(Left(RetVal, Len(RetVal) - 2)), 10)
                    RetVal = StrDup(10 - Len(RetVal), "0") & RetVal

                Case "1743", "3633"
                    RetVal = GenDP(Selettore).valore
                    ' Numeric values are left-padded to four characters, e.g. "7" becomes "0007".
                    ' A value already longer than four gives StrDup a negative count, and the
                    ' resulting exception goes to the Catch.
                    If IsNumeric(RetVal) Then
                        RetVal = StrDup(4 - Len(RetVal), "0") & RetVal
                    End If

                Case "S19"
                    RetVal = Trim(Nz(AP.AnagraficaDP.Rows(0).Item("s19"), ""))
                    ' Only values containing "+" are split. An ordinamento of 0-99 keeps the first
                    ' two characters and 100-199 keeps the last two, so "AB+CD" gives "AB" or
                    ' "CD". Any other ordinamento keeps the whole text.
                    If InStr(RetVal, "+") > 0 Then
                        Select Case rq.ordinamento
                            Case 0 To 99
                                RetVal = Left(RetVal, 2)
                            Case 100 To 199
                                RetVal = Right(RetVal, 2)
                        End Select
                    End If

                Case "S07"
                    Dim ps07 = Trim(Nz(AP.AnagraficaDP.Rows(0).Item("S07"), ""))
                    Dim cod_cittadinanza As Integer
                    ' An empty citizenship is looked up as "ITALIA". The match against Des_Nazione
                    ' uses String.Equals, so it is exact and case-sensitive. The code is stored as
                    ' an Integer and padded to three digits, e.g. 86 becomes "086".
                    Dim pSearch As String = IIf(ps07 = "", "ITALIA", Nz(AP.AnagraficaDP.Rows(0).Item("S07"), ""))
                    cod_cittadinanza = Trim(cCONazioni.L_CO_Nazioni.Find(Function(n) pSearch.Equals(n.Des_Nazione)).Cod_Cittadinanza)
                    RetVal = Format(cod_cittadinanza, "000")

                Case "612", "1026"  ' matricola impresa
                    ' Both selectors call CalcMatricola in mode 0, passing the selector itself as
                    ' a Long.
                    RetVal = CalcMatricola(0, CLng(Selettore))

                Case "XXXX"
                    RetVal = "01234567890"

                Case "1775", "1776", "1777", "1778"
                    ' GenDP(1765) in 121-127 or 149-150 marks the record as Precario, which
                    ' decides below whether SettAccredito or GiorniAccredito gets the value.
                    Select Case GenDP(1765).valore
                        Case 121 To 127, 149 To 150
                            Precario = True
                        Case Else
                            Precario = False 'Altri
                    End Select

                    ' The code four below the selector, e.g. "1771" for 1775, is transcoded with
                    ' table 107. Its first two characters choose the rule. If rq.Sottochiave
                    ' matches none of the three names, this transcoded text is what gets returned.
                    RetVal = Trascodifica(CStr(CDbl(Selettore) - 4), 107)


                    ' For these prefixes DiffAccredito is always blank, SettAccredito is filled
                    ' only when not Precario, and GiorniAccredito only when Precario. Any other
                    ' prefix fills only DiffAccredito.
                    Select Case Left(RetVal, 2)
                        Case "MB", "PB", "TB", "XB", "QB"
                            Select Case rq.Sottochiave
                                Case "DiffAccredito"
                                    RetVal = ""
                                    ' NEL CASO SI VUOLI INVIARE QUESTO VALORE
                                    ' IMPOSTARE IL CF RELATIVO NEL DATABASE TIPODISP
                                Case "SettAccredito"
                                    If Precario Then
                                        RetVal = ""
                                    Else
                                        RetVal = GenDP(Selettore).valore
                                    End If
                                Case "GiorniAccredito"
                                    If Precario Then
                                        RetVal = GenDP(Selettore).valore
                                    Else
                                        RetVal = ""
                                    End If
                            End Select
                        Case Else
                            Select Case rq.Sottochiave
                                Case "DiffAccredito"
                                    RetVal = GenDP(Selettore).valore
                                Case "SettAccredito"
                                    RetVal = ""
                                Case "GiorniAccredito"
                                    RetVal = "" ' fuori periodo
                            End Select
                    End Select

                Case "1797", "1798", "1799", "1800"
                    ' Same logic as 1775-1778, except that Precario comes from GenDP(1701); e.g.
                    ' 1797 transcodes "1793".
                    Select Case GenDP(1701).valore
                        Case 121 To 127, 149 To 150
                            Precario = True
                        Case Else
                            Precario = False 'Altri
                    End Select

                    RetVal = Trascodifica(CStr(CDbl(Selettore) - 4), 107)


                    Select Case Left(RetVal, 2)
                        Case "MB", "PB", "TB", "XB", "QB"
                            Select Case rq.Sottochiave
                                Case "DiffAccredito"
                                    RetVal = ""
                                    ' NEL CASO SI VUOLI INVIARE QUESTO VALORE
                                    ' IMPOSTARE IL CF RELATIVO NEL DATABASE TIPODISP
                                Case "SettAccredito"
                                    If Precario Then
                                        RetVal = ""
                                    Else
                                        RetVal = GenDP(Selettore).valore
                                    End If
                                Case "GiorniAccredito"
                                    If Precario Then
                                        RetVal = GenDP(Selettore).valore
                                    Else
                                        RetVal = ""
                                    End If
                            End Select
                        Case Else
                            Select Case rq.Sottochiave
                                Case "DiffAccredito"
                                    RetVal = GenDP(Selettore).valore
                                Case "SettAccredito"
                                    RetVal = ""
                                Case "GiorniAccredito"
                                    RetVal = "" ' fuori periodo
                            End Select
                    End Select

                Case "CAP1"
                    ' A non-empty CAP1 column in AnagraficaDP takes priority. Only when it is
                    ' empty does CalcMatricola mode 3 supply the value.
                    If Nz(AP.AnagraficaDP.Rows(0).Item(Selettore), "") <> "" Then
                        RetVal = AP.AnagraficaDP.Rows(0).Item(Selettore)
                    Else    ' Se e' manifatturiero allora prende il centro di assicurazione
                        RetVal = CalcMatricola(3, 1026)
                    End If

                Case "CSC1"
                    ' CSC1, COAU and TQL differ only in the CalcMatricola mode (1, 2, 4), always
                    ' with 1026.
                    RetVal = CalcMatricola(1, 1026)

                Case "COAU"
                    RetVal = CalcMatricola(2, 1026)

                Case "TQL"
                    RetVal = CalcMatricola(4, 1026)

                Case "A1418" 'Imponibile c/dipendente
                    ' A1418 and A1480 use the same test, negated here. GenDP(149) of M, V or P, or
                    ' GenDP(1023) of 700, 701, 800 or 801, routes the amount to A1480 and
                    ' everything else to A1418, so one record fills at most one of them.
                    If Not (Trim(GenDP(149).valore) = "M" Or Trim(GenDP(149).valore) = "V" Or Trim(GenDP(149).valore) = "P" Or _
                    GenDP(1023).valore = 700 Or GenDP(1023).valore = 701 Or GenDP(1023).valore = 800 Or GenDP(1023).valore = 801) Then
                        ' A zero sum of GenDP(1766) and GenDP(2212) leaves the field empty.
                        If GenDP(1766).valore + GenDP(2212).valore <> 0 Then

                            Select Case GenDP(2200).valore
                                Case "P", "S"
                                    ' For GenDP(2200) of "P" or "S" the amount is totalled with
                                    ' TotalizzaPercipiente over the given code; otherwise the
                                    ' record's own GenDP value is used.
                                    RetVal = TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, "1418", GenDP(1026).valore)
                                Case Else
                                    RetVal = GenDP(1418).valore
                            End Select
                        End If
                    End If

                Case "A1480"
                    ' This is the complement of the A1418 condition, with the same zero-sum check
                    ' and the same totalling choice for code 1480.
                    If (Trim(GenDP(149).valore) = "M" Or Trim(GenDP(149).valore) = "V" Or Trim(GenDP(149).valore) = "P" Or _
                        GenDP(1023).valore = 700 Or GenDP(1023).valore = 701 Or GenDP(1023).valore = 800 Or GenDP(1023).valore = 801) Then

                        If GenDP(1766).valore + GenDP(2212).valore <> 0 Then

                            Select Case GenDP(2200).valore
                                Case "P", "S"
                                    RetVal = TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, "1480", GenDP(1026).valore)
                                Case Else
                                    RetVal = GenDP(1480).valore
                            End Select
                        End If
                    End If

                Case "766"
                    'Spettacolo
                    If GenDP(149).valore = "M" Or GenDP(149).valore = "V" Then
                        ' 766 is filled only when GenDP(149) is M or V; 767 applies the same test
                        ' to GenDP(228).
                        RetVal = GenDP(766).valore
                    End If

                Case "767"
                    'Manifatturiero
                    If GenDP(228).valore = "M" Or GenDP(228).valore = "V" Then
                        RetVal = GenDP(767).valore
                    End If

                Case "155", "2236"
                    ' Both selectors take their result from GenDP(155): "S" stays "S", and every
                    ' other value, empty included, becomes "N".
                    If GenDP(155).valore = "S" Then
                        RetVal = "S"
                    Else
                        RetVal = "N"
                    End If

                Case "QUALPROF"
                    Dim sTipoImp = Trim(APL.s46)
                    Select Case sTipoImp
                        Case ""
                            ' With s46 blank, the category comes from the mansione list entry
                            ' whose IDMans equals GenDP(428) as an Integer. An empty category
                            ' leaves the result empty.
                            Dim tbCatMansione = cTabMansioni.L_TabMansioni.Find(Function(x) x.IDMans.Equals(CInt(GenDP(428).valore)))
                            Dim Cat = tbCatMansione.Categoria
                            If Cat <> "" Then RetVal = Cat
                        Case Else
                            ' Val of the first six characters of Periodo gives a yyyyMM number.
                            ' Before 202505 s46 is returned, and from then on s69.
                            If Val(Left(g_chiamata.p_Parametri.Periodo, 6)) < 202505 Then
                                RetVal = Trim(APL.s46)
                            Else
                                RetVal = Trim(APL.s69)
                            End If
                    End Select

                Case "CCON"
                    ' Before 202202 the plain CCon code is sent. From then on APL.CNEL is
                    ' preferred, then the CodiceCNEL found by matching CCon in the contracts list,
                    ' else "". TIPOCC uses the same threshold to send "01" or "02", so the two
                    ' must change together.
                    If Val(Left(g_chiamata.p_Parametri.Periodo, 6)) < 202202 Then
                        RetVal = APL.CCon
                    Else
                        If APL.CNEL <> "" Then
                            RetVal = APL.CNEL
                        Else
                            If APL.CCon <> "" Then
                                Dim tbCCon = cCodContratti.L_CodContratti.Find(Function(x) x.Codice.Equals(APL.CCon))
                                RetVal = tbCCon.CodiceCNEL
                            Else
                                RetVal = ""
                            End If
                        End If
                    End If

                Case "TIPOCC"
                    If Val(Left(g_chiamata.p_Parametri.Periodo, 6)) < 202202 Then
                        RetVal = "01"
                    Else
                        RetVal = "02"
                    End If

                Case "592"    'Giorni di fascia da contratto (eco)
                    RetVal = ""
                    ' GiorniFascia gets GenDP(592) only when GenDP(146) is F or G.
                    ' RetribuzionePrecedente gets it only when GenDP(146) is none of F, G or Y3.
                    ' Any other subkey returns "".
                    If (Trim(GenDP(146).valore) = "F" Or Trim(GenDP(146).valore) = "G") And rq.Sottochiave = "GiorniFascia" Then
                        RetVal = GenDP(Val(Selettore)).valore
                    ElseIf rq.Sottochiave = "RetribuzionePrecedente" And Not (Trim(GenDP(146).valore) = "F" Or Trim(GenDP(146).valore) = "G" Or Trim(GenDP(146).valore) = "Y3") Then
                        RetVal = GenDP(Val(Selettore)).valore
                    End If

                Case "573"  ' e.coll.
                    ' Each pair of selectors (573/836, 576/839, 577/840, 578/841, 579/842) calls
                    ' Decodifica with the same arguments. The code selector returns what ends up
                    ' in CodPosIncCassa and the description selector returns DescrCodPosIncCassa.
                    Decodifica(836, 573, DescrCodPosIncCassa, CodPosIncCassa)
                    RetVal = CodPosIncCassa

                Case "836"
                    Decodifica(836, 573, DescrCodPosIncCassa, CodPosIncCassa)
                    RetVal = DescrCodPosIncCassa

                Case "576"   ' e.coll. inquadramento.
                    Decodifica(839, 576, DescrCodPosIncCassa, CodPosIncCassa)
                    RetVal = CodPosIncCassa

                Case "839"
                    Decodifica(839, 576, DescrCodPosIncCassa, CodPosIncCassa)
                    RetVal = DescrCodPosIncCassa

                Case "577"
                    Decodifica(840, 577, DescrCodPosIncCassa, CodPosIncCassa)
                    RetVal = CodPosIncCassa

                Case "840"
                    Decodifica(840, 577, DescrCodPosIncCassa, CodPosIncCassa)
                    RetVal = DescrCodPosIncCassa

                Case "578"
                    Decodifica(841, 578, DescrCodPosIncCassa, CodPosIncCassa)
                    RetVal = CodPosIncCassa

                Case "841"
                    Decodifica(841, 578, DescrCodPosIncCassa, CodPosIncCassa)
                    RetVal = DescrCodPosIncCassa

                Case "579"
                    Decodifica(842, 579, DescrCodPosIncCassa, CodPosIncCassa)
                    RetVal = CodPosIncCassa

                Case "842"
                    Decodifica(842, 579, DescrCodPosIncCassa, CodPosIncCassa)
                    RetVal = DescrCodPosIncCassa

                Case "146"
                    RetVal = ""
                    ' GenDP(146) picks the TS(26, n) row: C or Q uses 1, F or G uses 2, R uses 3.
                    ' Characters 5-6 of its D are returned, e.g. "ABCDEFGH" gives "EF". Other
                    ' values return "".
                    Select Case GenDP(146).valore
                        Case "C", "Q"
                            RetVal = Mid(TS(26, 1).D, 5, 2)
                        Case "F", "G"
                            RetVal = Mid(TS(26, 2).D, 5, 2)
                        Case "R"
                            RetVal = Mid(TS(26, 3).D, 5, 2)
                    End Select

                Case "CODGRU" '/* a6 azienda ultimo utilizzatore */
                    ' CODGRU takes the first six characters of Maen and ATTIV takes characters
                    ' 7-9, so "123456789X" gives "123456" and "789". With m_MatricolaSpet set and
                    ' filiali loaded, the Maen of the filiale whose Codice equals
                    ' Int(m_MatricolaSpet) is used; a Nothing Maen is returned as is. Otherwise
                    ' the first row of AE.dataTable is used.
                    If m_MatricolaSpet = 0 Then
                        RetVal = Left(Nz(AE.dataTable.Rows(0).Item("Maen"), ""), 6)   'NuovoCF
                    Else
                        If rsFili.Count > 0 Then
                            Dim tbFiliali = rsFili.Find(Function(x) x.Codice.Equals(Int(m_MatricolaSpet)))
                            RetVal = tbFiliali.Maen
                            If Not IsNothing(RetVal) Then RetVal = Left(RetVal, 6)
                        Else    'NuovoCF
                            RetVal = Left(Nz(AE.dataTable.Rows(0).Item("Maen"), ""), 6)
                        End If

                    End If

                Case "ATTIV" '/* a7 codice attivita' azienda utilizzatore */
                    If m_MatricolaSpet = 0 Then
                        RetVal = Mid(Nz(AE.dataTable.Rows(0).Item("Maen"), ""), 7, 3)  'NuovoCF
                    Else
                        If rsFili.Count > 0 Then
                            Dim tbFiliali = rsFili.Find(Function(x) x.Codice.Equals(Int(m_MatricolaSpet)))
                            RetVal = tbFiliali.Maen
                            If Not IsNothing(RetVal) Then RetVal = Mid(RetVal, 7, 3)
                        Else 'NuovoCF
                            RetVal = Mid(Nz(AE.dataTable.Rows(0).Item("Maen"), ""), 7, 3)
                        End If

                    End If

                Case "1022"
                    ' 1022 and 2238 are zero-padded to three digits, e.g. 5 becomes "005".
                    RetVal = Format(GenDP(1022).valore, "000")

                Case "2238"
                    RetVal = Format(GenDP(2238).valore, "000")

                Case "170", "239"   '/* Data di cessazione */
                    ' The selector is used as the GenDP index, so each of these two codes returns
                    ' its own value unchanged.
                    RetVal = GenDP(Val(Selettore)).valore

            End Select
        Catch ex As Exception
            ' The selector name is not logged, only the message with " in CaricaDati" appended.
            ' The Return below still runs, so a partly built RetVal such as an AM3 date or
            ' transcoded text is returned.
            ListaErrori.Add(ex.Message & " in CaricaDati")
        End Try
        Return RetVal
    End Function

End Module
