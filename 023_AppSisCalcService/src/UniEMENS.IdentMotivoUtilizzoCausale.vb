' Builds the value list for one leaf, IdentMotivoUtilizzoCausale, of the UniEMENS output, for the
' causale code found at a given position of CodiciCausali. The single function picks one of
' several sources for each code: a fixed text from APL, the literal "N", a date read from the
' lGenDP parameter array, a figure from TotalizzaDPCedoliniDoppi, fiscal codes from EstraiCFFigli
' or RestituisciPUCMalattia, or a default fiscal code. It reads shared module state rather than
' parameters for most inputs: CodiciCausali, APL, AP.AnagraficaDP, m_Erog_perc and the UniEMENS
' period in g_chiamata. The caller gets a list that may hold zero, one or several strings, so it
' must cope with an empty result.
Imports System.Xml.Schema
Imports System.Security.Cryptography
Imports APWUtility


Partial Module UniEMENS 'P15

    ''' <summary>
    ''' index selects the causale through CodiciCausali(index), and some codes also branch on index
    ''' itself, so the same code can give different values at different positions. lGenDP is read by
    ''' fixed positions (10, 267, 1026, 2160, 2200, 2460, 3525, 3698 and the element positions
    ''' below), so the array must be at least that long.
    ''' </summary>
    Public Function ValoreFogliaIdentMotivoUtilizzoCausale(index As Integer, lGenDP As UtilDatabaseGen.T_GenDP()) As List(Of String)
        ' Starts empty and many branches add nothing when their condition fails, so an empty list
        ' is a normal return and not an error.
        Dim risultati As New List(Of String)()

        ' Select Case stops at the first matching Case, so a code listed in two Case clauses would
        ' only ever reach the first; index must be within the bounds of CodiciCausali.
        Select Case CodiciCausali(index) ' vedi tab causali
            Case "L072" ' maggiori erogazioni dovute per conguaglio delle variazioni di imponibile dei periodi precedenti 
                risultati.Add(APL.s49)
            Case "L073" ' minori erogazioni dovute per conguaglio delle variazioni di imponibile dei periodi precedenti 
                risultati.Add(APL.s50)
            Case "L074" ' maggiori compensi dovuti ai lavoratori per prestazioni effettuate a terzi in base ad accordi con l’INPS
                risultati.Add(APL.s51)
            Case "L075" ' minori compensi dovuti ai lavoratori per prestazioni effettuate a terzi in base ad accordi con l’INPS
                risultati.Add(APL.s52)
            Case "S116" ' altre cause di eccedenza contributo lavoratore (Fondo Integrazione Retribuzioni, Assicurazioni varie, ecc.)
                risultati.Add(APL.s54)
            Case "S117" ' contributo di solidarietà sui trattamenti pensionistici
                risultati.Add(APL.s55)
            Case "S118" ' Contributo del lavoratore sulla quota di TFR accantonata figurativamente 
                risultati.Add(APL.s56)
            Case "S125" ' Contributi a carico del lavoratori aderenti agli strumenti di welfare integrativo alimentati dalla decontribuzione per l’incremento della produttività 
                risultati.Add(APL.s58)

            ' Every code in this group gets the same fixed "N" with no further checks.
            Case "L537", "L539",
                 "S119",
                 "S123",
                 "L031", "L033",
                 "L098", "L099", "L100", "M047", "M044", "M054", "M055"

                risultati.Add("N")

            Case "DESU" ' riduzioni per lavoratori in CIGS e con accordo di solidarietà (L. n. 863/91) 
                ' The period is formatted as a fixed-width yyyyMM string, so the string comparison
                ' orders periods correctly: for example August 2024 gives "202408", which passes,
                ' while July 2024 gives "202407", which falls to the "N" branch.
                If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202408" Then
                    ' From 202408 on, the value comes from position 267; if that is not a valid
                    ' date the list stays empty rather than falling back to "N".
                    If IsDate(lGenDP(267).valore) Then
                        risultati.Add(Format(CDate(lGenDP(267).valore), "yyyy-MM-dd"))
                    End If
                Else
                    risultati.Add("N")
                End If
            Case "GI36", "GI48", "INDO" ' Indennizzo a favore di lavoratori coinvolti in situazioni di crisi – anche a seguito della dismissione del sito in cui è insediata l’attività – per garantire, insieme alla prestazione fornita dal Fondo di Solidarietà bilaterale ex lege n. 92/2012, il mantenimento di una copertura analoga a quella della CIGS o dei ContratArticoliti di Solidarietà difensivi 
                ' Position 2460 is also read by the next group, but here it is written without
                ' separators (yyyyMMdd), while that group writes yyyy-MM-dd.
                If IsDate(lGenDP(2460).valore) Then
                    risultati.Add(Format(CDate(lGenDP(2460).valore), "yyyyMMdd"))
                End If

            ' Same source as the GI36/GI48/INDO case above but with a dashed date format; nothing
            ' is added when position 2460 is not a date.
            Case "ED23", "EG36", "EG48", "ERLI", "EADI", "ESFL" ' erogazione dell'indennizzo, del 2023-2023 - 2024-2025
                'Ammortizzatori sociali in costanza di rapporto (CIGS, indennità ContratArticoliti di Solidarietà) ex lege 92 2012.
                'indennizzo per situazioni di crisi ex lege 92 2012 

                If IsDate(lGenDP(2460).valore) Then
                    risultati.Add(Format(CDate(lGenDP(2460).valore), "yyyy-MM-dd"))
                End If
            ' These two codes take their date from position 2160, with the same skip-if-not-a-date
            ' rule.
            Case "NC23", "NE23" ' la causale fine settimana lunga, è aggiunta in corso di revisione valutare se tenerla qui ovvero trasportarla alla nuova sezione custom
                If IsDate(lGenDP(2160).valore) Then
                    risultati.Add(Format(CDate(lGenDP(2160).valore), "yyyy-MM-dd"))
                End If
            Case "L024"
                ' For L024 and the other element-based codes below, index decides which element is
                ' totalled; an index not listed reaches the empty Case Else and the list is
                ' returned empty.
                Select Case index
                    Case 14
                        ' Each call passes the element number as text together with the lGenDP
                        ' value at that same position; for example index 14 passes "628" and
                        ' lGenDP(628). Positions 10, 1026 and 2200 and the Erogante of m_Erog_perc
                        ' are the same for every call.
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "628", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(628).valore))
                    Case 17
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "668", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(668).valore))
                    Case 20
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "684", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(684).valore))
                    Case 23
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "778", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(778).valore))
                    Case Else
                End Select
            ' L025 uses indexes 15, 18, 21 and 24, interleaved with the L024 and L026 positions,
            ' each with its own element number.
            Case "L025"
                Select Case index
                    Case 15
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "660", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(660).valore))
                    Case 18
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "672", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(672).valore))
                    Case 21
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "690", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(690).valore))
                    Case 24
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "782", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(782).valore))
                    Case Else
                End Select
            ' L026 covers indexes 16, 19, 22 and 25, which follow the L024 and L025 positions in
            ' steps of three.
            Case "L026"
                Select Case index
                    Case 16
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "664", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(664).valore))
                    Case 19
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "680", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(680).valore))
                    Case 22
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "694", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(694).valore))
                    Case 25
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "796", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(796).valore))
                    Case Else
                End Select
            ' M026 maps six consecutive indexes, 28 to 33, to odd element numbers from 3541 to
            ' 3551 in steps of two.
            Case "M026"
                Select Case index
                    Case 28
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3541", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3541).valore))
                    Case 29
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3543", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3543).valore))
                    Case 30
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3545", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3545).valore))
                    Case 31
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3547", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3547).valore))
                    Case 32
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3549", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3549).valore))
                    Case 33
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3551", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3551).valore))
                    Case Else
                End Select
            ' These four codes share one mapping from indexes 34 to 39, reusing element numbers
            ' 668 to 694 that the L024, L025 and L026 cases use at other indexes.
            Case "L027", "L028", "M027", "M032"
                Select Case index
                    Case 34
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "668", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(668).valore))
                    Case 35
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "672", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(672).valore))
                    Case 36
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "680", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(680).valore))
                    Case 37
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "684", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(684).valore))
                    Case 38
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "690", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(690).valore))
                    Case 39
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "694", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(694).valore))

                    Case Else
                End Select
            ' Eight codes share indexes 40 to 45, mapped to elements 3561 to 3571 in steps of two.
            Case "L029", "L030", "M029", "M030", "M031", "M037", "M033", "M034"
                Select Case index
                    Case 40
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3561", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3561).valore))
                    Case 41
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3563", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3563).valore))
                    Case 42
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3565", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3565).valore))
                    Case 43
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3567", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3567).valore))
                    Case 44
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3569", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3569).valore))
                    Case 45
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3571", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3571).valore))
                    Case Else

                End Select
            ' M036 continues the pattern with indexes 46 to 51 mapped to elements 3581 to 3591.
            Case "M036"
                Select Case index
                    Case 46
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3581", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3581).valore))
                    Case 47
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3583", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3583).valore))
                    Case 48
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3585", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3585).valore))
                    Case 49
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3587", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3587).valore))
                    Case 50
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3589", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3589).valore))
                    Case 51
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3591", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3591).valore))
                    Case Else
                End Select

            ' Before period 202307 this code is totalled on element 628; from 202307 on it gives
            ' "N" (for example "202306" totals, "202307" gives "N").
            Case "L094" ' maggiori contributi dovuti dal datore di lavoro 
                If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") < "202307" Then
                    risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "628", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(628).valore))
                Else
                    risultati.Add("N")
                End If
            Case "L095" ' minori contributi dovuti dal datore di lavoro 
                ' Unlike L096 and L097, this code does not check index, so it adds the element 664
                ' total at any position where it appears.
                risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "664", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(664).valore))
            Case "L096"
                ' L096 and L097 alternate over indexes 54 to 59: even indexes here, odd ones in
                ' the next case.
                Select Case index
                    Case 54
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "668", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(668).valore))
                    Case 56
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "684", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(684).valore))
                    Case 58
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "778", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(778).valore))
                    Case Else
                End Select
            Case "L097"
                Select Case index
                    Case 55
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "680", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(680).valore))
                    Case 57
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "694", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(694).valore))
                    Case 59
                        risultati.Add(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "796", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(796).valore))
                    Case Else
                End Select
            Case "ELAM" ' variazione imponibile per indebita fruizione agevolazione
                ' The date at position 3525 is written without separators; an invalid date leaves
                ' the list empty.
                If IsDate(lGenDP(3525).valore) Then
                    risultati.Add(Format(CDate(lGenDP(3525).valore), "yyyyMMdd"))
                End If

            Case "L050" ' maggiore imponibile dovuto in relazione ad accoglimento rettifiche del contribuente in sede di verifica dell’INPS
                risultati.Add(APL.s48)
            ' These codes share the same APL.s48 value as L050 above.
            Case "L062", "L320", "L321", "L322", "L323", "L324", "L325", "L326", "L328", "L330", "L331"
                risultati.Add(APL.s48)
            Case "L327" ' minor imponibile dovuto in relazione ad accoglimento rettifiche del contribuente in sede di verifica INPS
                risultati.Add(APL.s60)
            ' All five codes in this group take the single value APL.s61.
            Case "L300", "L301", "L302", "L303", "L308"
                risultati.Add(APL.s61)

            Case "ELA2"
                ' Replaces the list rather than appending; Take returns at most two fiscal codes,
                ' so fewer children give a shorter list and none gives an empty one.
                risultati = EstraiCFFigli().Take(2).ToList()

            ' Same as ELA2 but keeps up to three fiscal codes.
            Case "ELA3", "ELM3"
                risultati = EstraiCFFigli().Take(3).ToList()

            Case "DPMI"
                ' Reads the same position 267 as DESU but with no period check.
                If IsDate(lGenDP(267).valore) Then
                    risultati.Add(Format(CDate(lGenDP(267).valore), "yyyy-MM-dd"))
                End If

            ' All these codes copy position 3698 as text without checking or reformatting it.
            Case "EG35", "ES35", "ED25", "EDZE", "L577", "ED26", "EDZS", "EG26", "EGZS", "EZE1", "ESTA"
                risultati.Add(CStr(lGenDP(3698).valore))

            ' These three codes share the value APL.s70.
            Case "S127", "S129", "S211"
                risultati.Add(APL.s70)

            Case "0060"
                ' A non-empty APL.s71 takes priority; only when it is empty does the code read
                ' Cofi from the first row of AP.AnagraficaDP, which must therefore hold at least
                ' one row.
                If APL.s71 <> String.Empty Then
                    risultati.Add(APL.s71)
                Else                ' se non forzata
                    risultati.Add(CStr(AP.AnagraficaDP.Rows(0).Item("Cofi")))
                End If
            Case "0058", "E777"
                ' The employee code comes from the first row of AP.AnagraficaDP and is passed with
                ' the UniEMENS period; the returned list replaces the result only when it has
                ' items, so an empty answer leaves the list empty.
                Dim elementoMAlattia As List(Of String) = RestituisciPUCMalattia(m_Erog_perc.Erogante, CInt(AP.AnagraficaDP.Rows(0).Item("CodDipendente")), g_chiamata.p_Parametri.PeriodoUniEMENS)
                If elementoMAlattia.Any Then
                    risultati = elementoMAlattia
                End If
            Case Else
                ' Any code not matched above ends here: APL.s47 is used when non-empty, otherwise
                ' Cofi from the first row of AP.AnagraficaDP, passed to Utilità.Nz with "" as the
                ' fallback argument.
                If APL.s47 <> String.Empty Then
                    risultati.Add(APL.s47)
                Else                ' se non forzata
                    risultati.Add(Utilità.Nz(AP.AnagraficaDP.Rows(0).Item("Cofi"), "", True))
                End If
        End Select

        ' The list may be empty, hold one value, or hold several values (ELA2, ELA3/ELM3,
        ' 0058/E777).
        Return risultati
    End Function

End Module
