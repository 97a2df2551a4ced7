Imports RenvoLin.UtilDatabase
Imports QUARETROUtility

Partial Module UniEMENS
    ''' <summary>
    ''' Builds a fixed array of 184 slots, indices 0 to 183, with one slot per source element and
    ''' period rule. A slot whose condition is not met stays Nothing, so callers must skip Nothing
    ''' entries and not treat the array as a dense list. Codes are not deduplicated: L024, for
    ''' example, can sit in slots 14, 17, 20 and 23 at once. lGenDP is read by fixed index up to
    ''' 3629, so a shorter array throws as soon as a branch reaching a higher index runs.
    ''' </summary>
    Private Function CreaListaCodiciCausali(lGenDP As UtilDatabaseGen.T_GenDP()) As String()
        ' VB declares the upper bound, not the length, so 183 gives 184 slots. A new code needs a
        ' slot that no other branch writes, or one assignment overwrites the other. Going past
        ' slot 183 also needs this bound raised.
        Dim s_Causali(183) As String
        Dim d_SommaPeps As Double
        Dim s_Periodo As String

        ' The codes in this opening group have no period check and are reported in any month the
        ' element is non-zero.
        If lGenDP(737).valore <> 0 Then '    Causale = "0035"     ' Penalizzazioni - Legge 28 aprile 2016 n.41
            s_Causali(0) = "0035"
        End If

        If lGenDP(772).valore <> 0 Then '    Causale = "0036"     ' Conguaglio penalizzazioni
            s_Causali(11) = "0036"
        End If

        If lGenDP(811).valore <> 0 Then
            s_Causali(1) = "H301"
        End If

        If lGenDP(756).valore <> 0 Then
            s_Causali(2) = "L072"
        End If

        If lGenDP(758).valore <> 0 Then
            s_Causali(3) = "L073"
        End If

        If lGenDP(764).valore <> 0 Then
            s_Causali(4) = "L074"
        End If

        If lGenDP(1869).valore <> 0 Then
            s_Causali(5) = "L075"
        End If

        If lGenDP(638).valore <> 0 Then     '    Causale = "S125"     ' Retribuzione/contributo conguaglio 2021
            ' Period tests in this method compare the six-digit "yyyyMM" text as strings. They
            ' order the same way as dates because the width is fixed and the month is zero-padded,
            ' e.g. "202209" < "202210" < "202301".
            s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
            ' The tests run in this order: from 202110 on gives S125, up to 202103 gives S119, and
            ' what remains (202104 to 202109) gives S123. For example, 202106 fails the first two
            ' tests and gets S123. Every period lands in exactly one branch.
            If s_Periodo >= "202110" Then
                s_Causali(6) = "S125"
            ElseIf s_Periodo <= "202103" Then
                s_Causali(6) = "S119"
            ElseIf s_Periodo >= "202104" Then
                s_Causali(6) = "S123"
            End If
        End If

        If lGenDP(2207).valore <> 0 Then
            s_Causali(7) = "L537"
        End If

        If lGenDP(2209).valore <> 0 Then
            s_Causali(8) = "L539"
        End If

        If lGenDP(746).valore <> 0 Then
            s_Causali(9) = "S116"
        End If

        If lGenDP(750).valore <> 0 Then
            s_Causali(10) = "S117"
        End If

        If lGenDP(768).valore <> 0 Then
            s_Causali(173) = "S118"
        End If

        If lGenDP(2273).valore <> 0 Then '    Causale = "GI36"
            s_Causali(183) = "GI36"
        End If

        If lGenDP(2276).valore <> 0 Then '    Causale = "GI48"
            s_Causali(12) = "GI48"
        End If

        If lGenDP(2279).valore <> 0 Then '    Causale= "INDO"
            s_Causali(13) = "INDO"
        End If

        ' L024 and L026 from elements 628 and 664 are reported only up to 202209 inclusive. From
        ' 202210 the same elements feed L094 and L095 below.
        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") <= "202209" Then
            'A livello nazionale il cedolino doppio è stato sospeso

            'Avviso entrata in vigore nuove Causali Eliminazione Cedolini Doppi
            d_SommaPeps = 0
            ' The third argument is the element number as text and the last is that same element's
            ' value, e.g. "628" with lGenDP(628). Keep the two in step when adding a call. Only a
            ' non-zero total reports the code.
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "628", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(628).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L024"     ' Cedolino doppio
                s_Causali(14) = "L024"
            End If

            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "664", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(664).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L026"     ' Trattamento di famiglia
                s_Causali(16) = "L026"
            End If
        End If

        ' L025 from element 660 carries on up to 202312, later than the 202209 cut-off of the
        ' block above.
        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") <= "202312" Then
            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "660", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(660).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L025"     ' Detrazioni fiscali
                s_Causali(15) = "L025"
            End If
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        ' Only these two exact months qualify, not the range between them. 202208 and 202209
        ' report nothing here.
        If s_Periodo = "202207" OrElse s_Periodo = "202210" Then
            If lGenDP(752).valore <> 0 Then
                s_Causali(26) = "L031"
            End If
        End If

        ' Element 2319 reports DESU up to 202412 and DPMI from 202501, so every period reports at
        ' most one of the two from this element.
        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") <= "202412" Then '    Causale = "DESU"     'Dottorato di ricerca aziendale
            If lGenDP(2319).valore <> 0 Then
                s_Causali(27) = "DESU"
            End If
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        ' This applies only to 202204 and 202205. Each element has its own slot, so several L024,
        ' L025 and L026 entries can appear together.
        If s_Periodo = "202204" OrElse s_Periodo = "202205" Then
            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "668", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(668).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L024"     ' Cedolino doppio
                s_Causali(17) = "L024"
            End If

            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "672", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(672).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L025"     ' Detrazioni fiscali
                s_Causali(18) = "L025"
            End If

            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "680", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(680).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L026"     ' Trattamento di famiglia
                s_Causali(19) = "L026"
            End If

            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "684", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(684).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L024"     ' Cedolino doppio
                s_Causali(20) = "L024"
            End If
            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "690", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(690).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L025"     ' Detrazioni fiscali
                s_Causali(21) = "L025"
            End If
            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "694", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(694).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L026"     ' Trattamento di famiglia
                s_Causali(22) = "L026"
            End If
            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "778", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(778).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L024"     ' Cedolino doppio
                s_Causali(23) = "L024"
            End If
            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "782", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(782).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L025"     ' Detrazioni fiscali
                s_Causali(24) = "L025"
            End If
            d_SommaPeps = 0
            d_SommaPeps = TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "796", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(796).valore)
            If d_SommaPeps <> 0 Then '    Causale = "L026"     ' Trattamento di famiglia
                s_Causali(25) = "L026"
            End If
        End If

        'DETRAZIONI E BONUS
        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") = "202209" Then
            ' In these slots the element's own value is copied in as the code. That is why the
            ' test is on non-empty text rather than non-zero.
            If lGenDP(3507).valore <> "" Then '   Causale = "0050" ' Bonus di 150 Euro per i dipendenti appartenenti a tipologie contrattuali non rinnovate (pubblico impiego).
                s_Causali(28) = lGenDP(3507).valore
            End If

            If lGenDP(3508).valore <> "" Then '   Causale = "0050" ' (Bonus di 150 Euro per i lavoratori rientrati a fine rapporto - abitanti in zone terremotate.)
                s_Causali(29) = lGenDP(3508).valore
            End If

            If lGenDP(3509).valore <> "" Then '    Causale = "0050" ' Bonus di 200 Euro per i dipendenti pubblico impiego
                s_Causali(30) = lGenDP(3509).valore
            End If

            If lGenDP(3510).valore <> "" Then '    Causale = "0050" ' Bonus di 200 Euro - Ferrovie
                s_Causali(31) = lGenDP(3510).valore
            End If

            If lGenDP(3511).valore <> "" Then '    Causale = "0050" ' Bonus di 200 Euro - A.S.L. e A.O.
                s_Causali(32) = lGenDP(3511).valore
            End If

            If lGenDP(3512).valore <> "" Then '    Causale = "0050" ' Bonus di 200 Euro - I.N.A.I.L. e I.N.P.S.
                s_Causali(33) = lGenDP(3512).valore
            End If

            If lGenDP(3501).valore <> "" Then '   Causale = "0050" ' Bonus di 200 Euro - VVF - Esclusi Dir
                s_Causali(34) = lGenDP(3501).valore
            End If

            If lGenDP(3502).valore <> "" Then '    Causale = "0050" ' Bonus di 200 Euro - Corpo Forestale dello Stato
                s_Causali(35) = lGenDP(3502).valore
            End If

            If lGenDP(3503).valore <> "" Then '    Causale = "0050" ' Bonus di 200 Euro - Carriera Diplomatica
                s_Causali(36) = lGenDP(3503).valore
            End If

            If lGenDP(3504).valore <> "" Then '    Causale = "0050" ' Bonus di 200 Euro - Corpo Nazionale dei Vigili del Fuoco
                s_Causali(37) = lGenDP(3504).valore
            End If

            If lGenDP(3505).valore <> "" Then '    Causale = "0050" ' Bonus di 200 Euro - Autorit giudiziaria
                s_Causali(38) = lGenDP(3505).valore
            End If

            If lGenDP(3506).valore <> "" Then '    Causale = "0050" ' Bonus di 200 Euro - Polizia Locale
                s_Causali(39) = lGenDP(3506).valore
            End If

            If lGenDP(3513).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - N.I.P.A.F./Forze di Polizia
                s_Causali(40) = lGenDP(3513).valore
            End If

            If lGenDP(3514).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Operai idraulico-forestali e idraulici agrari
                s_Causali(41) = lGenDP(3514).valore
            End If

            If lGenDP(3515).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Categorie di lavoratori di cui all’art. 106 comma 4 D.L. 19/05/2020, n. 34 - 'Tutti i dipendenti di aziende assoggettate a procedure concorsuali.
                s_Causali(42) = lGenDP(3515).valore
            End If

            If lGenDP(3516).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Categorie di lavoratori di cui all’art. 106 comma 4 D.L. 19/05/2020, n. 34 - 'Tutti i dipendenti con contratto di lavoro subordinato impiegati in attivit di pulizie, disinfezione, sanificazione ambientale o sanificazione di superfici e beni materiali, svolta in via continuativa ovvero con riferimento all'emergenza sanitaria da COVID-19, ivi compresi i lavoratori del trasporto pubblico [...]
                s_Causali(43) = lGenDP(3516).valore
            End If

            If lGenDP(3517).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Categorie di lavoratori di cui all’art. 106 comma 4 D.L. 19/05/2020, n. 34 - 'Tutti i dipendenti appartenenti a settori di servizi diversi dagli addetti ai servizi per la casa e per la persona (come definiti dal Regolamento J de contratto per "dipendenti di posizione economica inferiore a B6 di aziende del settore terziario o della grande distribuzione, compresi i lavoratori delle mense e della ristorazione, in relazione ai periodi dell'anno con particolare incremento della domanda e dell'attivit, ivi compreso il settore [..]
                s_Causali(44) = lGenDP(3517).valore
            End If

            If lGenDP(3518).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Categorie di lavoratori di cui all’art. 106 comma 4 D.L. 19/05/2020, n. 34 - 'Tutti i dipendenti impiegati in attivit di impianto e gestione di ristorazione, mense aziendali, agriturismi, stabilimenti marittimi quali spiagge libere, stabilimenti e scuole balneari, imprese turistiche di telecabine, imbarcazioni da escursione e simili, imprese del settore della ricezione.
                s_Causali(45) = lGenDP(3518).valore
            End If

            If lGenDP(3519).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Categorie di lavoratori di cui all’art. 106 comma 4 D.L. 19/05/2020, n. 34 - 'Tutti i dipendenti impiegati in attivit agricole comunque inquadrati, ivi compresi braccianti agricoli a tempo determinato e indeterminato e addetti agli stabilimenti della pesca.
                s_Causali(46) = lGenDP(3519).valore
            End If

            If lGenDP(3520).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Categorie di lavoratori di cui all’art. 106 comma 4 D.L. 19/05/2020, n. 34 - 'Tutti i dipendenti, anche in somministrazione, impiegati nel settore del noleggio e servizio trasportistico con conducente effettuato con veicoli di cui all'art. 85 del Codice della Strada e tutti i dipendenti del settore trasporto aereo, impiegati da: Enac, Enav, gestioni aeroportuali, vettori da trasporto aereo, handler, societ di rifornimento, soggetti che effettuano i controlli di sicurezza, soggetti fornitori di assistenza a terra, imprese di manutenzione civile degli aeromobili, scuole di volo.
                s_Causali(47) = lGenDP(3520).valore
            End If

            If lGenDP(3521).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Categorie di lavoratori di cui all’art. 106 comma 4 D.L. 19/05/2020, n. 34 - 'Tutti i dipendenti, anche in somministrazione, impiegati a bordo di navi mercantili e da pesca [...]
                s_Causali(48) = lGenDP(3521).valore
            End If

            If lGenDP(3522).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Categorie di lavoratori di cui all’art. 106 comma 4 D.L. 19/05/2020, n. 34 - Tutti i dipendenti ingaggiati per produzioni teatrali, cinematografiche, televisive, audiovisive, musicali, liriche, coreutiche, nonch per concerti e spettacoli, in possesso del titolo di artista, ai sensi dell'art. 1 del Decreto del Ministero del Turismo e dello Spettacolo, 16 luglio 1965.
                s_Causali(49) = lGenDP(3522).valore
            End If

            If lGenDP(3523).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Categorie di lavoratori di cui all’art. 106 comma 4 D.L. 19/05/2020, n. 34 - 'Tutti i dipendenti ingaggiati per produzioni teatrali, cinematografiche, televisive, audiovisive, musicali, liriche, coreutiche, nonch per concerti e spettacoli, in possesso del titolo di artista, ai sensi dell'art. 1 del Decreto del Ministero del Turismo e dello Spettacolo 16 luglio 1965, e comprensivi degli stagisti e dei tecnici di
                s_Causali(50) = lGenDP(3523).valore
            End If

            If lGenDP(3524).valore <> "" Then '    Causale = "0050" ' Bonus di 150 Euro - Categorie di lavoratori di cui all’art. 106 comma 4 D.L. 19/05/2020, n. 34 - Tutti i 'dipendenti del comparto scuola'
                s_Causali(51) = lGenDP(3524).valore
            End If

        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        ' This lists each month from 202210 to 202312. Slot 52 is also written with L094 from
        ' 202301 on, by the block further down. For 202301 to 202312 the second write changes
        ' nothing, and from 202401 only the later block sets it.
        Select Case s_Periodo
            Case "202210", "202211", "202212", "202301", "202302", "202303", "202304", "202305", "202306", "202307", "202308", "202309", "202310", "202311", "202312"
                If lGenDP(628).valore <> 0 Then
                    s_Causali(52) = "L094"
                End If
                If lGenDP(664).valore <> 0 Then
                    s_Causali(53) = "L095"
                End If
        End Select

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        ' This applies only to 202210 to 202212. L096 and L097 depend on the element tested, and
        ' these same elements 668 to 796 feed L024, L025 and L026 in 202204 and 202205 above.
        If s_Periodo = "202210" OrElse s_Periodo = "202211" OrElse s_Periodo = "202212" Then '    Causale = "L096" ' Esclusione da benefici normativi/retributivi al rientro da strutture (TA)
            If lGenDP(668).valore <> 0 Then ' Detrazioni fiscali
                s_Causali(54) = "L096"
            End If

            If lGenDP(680).valore <> 0 Then 'Assegno al nucleo familiare
                s_Causali(55) = "L097"
            End If

            If lGenDP(684).valore <> 0 Then 'Detrazione per canone di locazione
                s_Causali(56) = "L096"
            End If

            If lGenDP(694).valore <> 0 Then 'Detrazioni per inabili
                s_Causali(57) = "L097"
            End If

            If lGenDP(778).valore <> 0 Then '    Causale = "L096" ' Esclusione da benefici normativi/retributivi al rientro da strutture (TA)
                s_Causali(58) = "L096"
            End If

            If lGenDP(796).valore <> 0 Then 'Detrazione per canone di locazione
                s_Causali(59) = "L097"
            End If
        End If

        ' ELAM from element 3526 runs up to 202506. The nine extra ELAM slots from elements 3541
        ' to 3549 apply only in 202211 and 202212.
        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") <= "202506" Then
            If lGenDP(3526).valore <> 0 Then
                s_Causali(60) = "ELAM"
            End If

            s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
            ' Elements 3541 to 3556 mean different things by period. Here they report ELAM. In
            ' 202307 to 202310 they report the code held in element 3540, in 202312 M044, and in
            ' 202403 to 202405 ELA2, ELA3, M054 or M055. In 202506, 202607 and 202609 they report
            ' element 3540's code again. Check the period before reusing one of these elements.
            If s_Periodo = "202211" OrElse s_Periodo = "202212" Then
                If lGenDP(3541).valore <> 0 Then
                    s_Causali(61) = "ELAM"
                End If

                If lGenDP(3542).valore <> 0 Then
                    s_Causali(62) = "ELAM"
                End If

                If lGenDP(3543).valore <> 0 Then
                    s_Causali(63) = "ELAM"
                End If

                If lGenDP(3544).valore <> 0 Then
                    s_Causali(64) = "ELAM"
                End If

                If lGenDP(3545).valore <> 0 Then
                    s_Causali(65) = "ELAM"
                End If

                If lGenDP(3546).valore <> 0 Then
                    s_Causali(66) = "ELAM"
                End If

                If lGenDP(3547).valore <> 0 Then
                    s_Causali(67) = "ELAM"
                End If

                If lGenDP(3548).valore <> 0 Then
                    s_Causali(68) = "ELAM"
                End If

                If lGenDP(3549).valore <> 0 Then
                    s_Causali(69) = "ELAM"
                End If
            End If
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        If s_Periodo = "202211" OrElse s_Periodo = "202212" Then '    Causale = "L033" ' Esclusione da benefici normativi/retributivi dei rientri autorizzati nella regione del beneficiario oltre i 60
            If lGenDP(718).valore <> 0 Then
                s_Causali(70) = "L033"
            End If
        End If

        ' This block has no end month, so L094 from element 628 continues after the 202312 end of
        ' the list above.
        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202301" Then  '    Causale = "L094" ' Stop cedolino doppio a livello nazionale
            If lGenDP(628).valore <> 0 Then
                s_Causali(52) = "L094"
            End If
            If lGenDP(672).valore <> 0 Then
                s_Causali(71) = "L098"
            End If
            If lGenDP(690).valore <> 0 Then
                s_Causali(72) = "L099"
            End If
            If lGenDP(782).valore <> 0 Then
                s_Causali(73) = "L100"
            End If
        End If

        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202304" Then
            If lGenDP(775).valore <> 0 Then
                s_Causali(74) = "L050"
            End If
            If lGenDP(2318).valore <> 0 Then    '    Causale = "L062" ' Arretrati detrazioni fiscali
                s_Causali(75) = "L062"
            End If
            ' Slot 90 is written here from 202304 and again by the next block from 202305, with
            ' the same value. The result holds a single L327 entry either way.
            If lGenDP(1459).valore <> 0 Then '    Causale = "L327" Restituzioni fiscali da 730
                s_Causali(90) = "L327"
            End If
        End If

        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202305" Then
            If lGenDP(760).valore <> 0 Then
                s_Causali(76) = "L300"
            End If
            If lGenDP(698).valore <> 0 Then
                s_Causali(77) = "L301"
            End If
            If lGenDP(771).valore <> 0 Then
                s_Causali(78) = "L302"
            End If
            If lGenDP(783).valore <> 0 Then
                s_Causali(79) = "L303"
            End If
            If lGenDP(781).valore <> 0 Then
                s_Causali(80) = "L306"
            End If
            If lGenDP(779).valore <> 0 Then
                s_Causali(81) = "L307"
            End If
            If lGenDP(791).valore <> 0 Then
                s_Causali(82) = "L308"
            End If
            If lGenDP(3621).valore <> 0 Then
                s_Causali(83) = "L320"
            End If
            If lGenDP(3622).valore <> 0 Then
                s_Causali(84) = "L321"
            End If
            If lGenDP(3623).valore <> 0 Then
                s_Causali(85) = "L322"
            End If
            If lGenDP(3624).valore <> 0 Then
                s_Causali(86) = "L323"
            End If
            If lGenDP(3625).valore <> 0 Then
                s_Causali(87) = "L324"
            End If
            If lGenDP(3626).valore <> 0 Then
                s_Causali(88) = "L325"
            End If
            If lGenDP(3627).valore <> 0 Then
                s_Causali(89) = "L326"
            End If
            If lGenDP(1459).valore <> 0 Then '    Causale = "L327" Restituzioni fiscali da 730
                s_Causali(90) = "L327"
            End If
        End If

        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202307" Then
            If lGenDP(2321).valore <> 0 Then
                s_Causali(92) = "ED23"
            End If

            If lGenDP(2337).valore <> 0 Then
                s_Causali(93) = "EG36"
            End If

            If lGenDP(2339).valore <> 0 Then
                s_Causali(94) = "EG48"
            End If

        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        ' Element 3628 reports L328 from 202307 to 202505 and L331 from 202506 on. So this element
        ' never yields both codes in the same period.
        If s_Periodo >= "202307" AndAlso s_Periodo <= "202505" Then
            If lGenDP(3628).valore <> 0 Then    '    Causale = "L328" Assistenza fiscale ai dipendenti
                s_Causali(91) = "L328"
            End If
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        If s_Periodo = "202307" OrElse s_Periodo = "202308" OrElse s_Periodo = "202309" OrElse s_Periodo = "202310" Then
            If lGenDP(3541).valore <> 0 Then
                ' The reported code is whatever element 3540 holds. Elements 3541 to 3552 only
                ' decide which slots carry it, so each non-zero flag adds one more copy of the
                ' same code.
                s_Causali(95) = lGenDP(3540).valore
            End If

            If lGenDP(3542).valore <> 0 Then
                s_Causali(96) = lGenDP(3540).valore
            End If

            If lGenDP(3543).valore <> 0 Then
                s_Causali(97) = lGenDP(3540).valore
            End If

            If lGenDP(3544).valore <> 0 Then
                s_Causali(98) = lGenDP(3540).valore
            End If

            If lGenDP(3545).valore <> 0 Then
                s_Causali(99) = lGenDP(3540).valore
            End If

            If lGenDP(3546).valore <> 0 Then
                s_Causali(100) = lGenDP(3540).valore
            End If

            If lGenDP(3547).valore <> 0 Then
                s_Causali(101) = lGenDP(3540).valore
            End If

            If lGenDP(3548).valore <> 0 Then
                s_Causali(102) = lGenDP(3540).valore
            End If

            If lGenDP(3549).valore <> 0 Then
                s_Causali(103) = lGenDP(3540).valore
            End If

            If lGenDP(3550).valore <> 0 Then
                s_Causali(104) = lGenDP(3540).valore
            End If

            If lGenDP(3551).valore <> 0 Then
                s_Causali(105) = lGenDP(3540).valore
            End If

            If lGenDP(3552).valore <> 0 Then
                s_Causali(106) = lGenDP(3540).valore
            End If
        End If

        ' NC23 and NE23 have no period check. The same holds for ELA2, ELA3, ERLI and ESTA further
        ' down, which report in every month.
        If lGenDP(2361).valore <> 0 Then
            s_Causali(107) = "NC23"
        End If

        If lGenDP(2353).valore <> 0 Then
            s_Causali(108) = "NE23"
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        If s_Periodo = "202309" OrElse s_Periodo = "202310" Then
            If lGenDP(3528).valore <> 0 Then
                s_Causali(109) = "M047"
            End If

            If lGenDP(3529).valore <> 0 Then
                s_Causali(110) = "L328"
            End If
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        If s_Periodo = "202309" Then
            If lGenDP(3562).valore <> 0 Then
                ' This applies only to 202309. It follows the same pattern as the 3540 blocks,
                ' with element 3561 supplying the code and elements 3562 to 3564 choosing the
                ' slots.
                s_Causali(111) = lGenDP(3561).valore
            End If
            If lGenDP(3563).valore <> 0 Then
                s_Causali(112) = lGenDP(3561).valore
            End If
            If lGenDP(3564).valore <> 0 Then
                s_Causali(113) = lGenDP(3561).valore
            End If
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        If s_Periodo = "202312" Then
            If lGenDP(3541).valore <> 0 Then
                s_Causali(114) = "M044"
            End If
            If lGenDP(3543).valore <> 0 Then
                s_Causali(115) = "M044"
            End If
            If lGenDP(3545).valore <> 0 Then
                s_Causali(116) = "M044"
            End If
            If lGenDP(3547).valore <> 0 Then
                s_Causali(117) = "M044"
            End If
            If lGenDP(3549).valore <> 0 Then
                s_Causali(118) = "M044"
            End If
            If lGenDP(3551).valore <> 0 Then
                s_Causali(119) = "M044"
            End If
        End If

        If lGenDP(3530).valore <> 0 Then '    Causale = "ELA2" Art.4 comma 4 del D.L 1/7/2022, n.73 - Bonus bollette per la cogenerazione ad alto rendimento nel settore agro-zootecnico e per le spese di autoconsumo energetico nel settore industriale ed energivoro
            s_Causali(120) = "ELA2"
        End If

        If lGenDP(3531).valore <> 0 Then '    Causale = "ELA3" Art.4 comma 4 del D.L 1/7/2022, n.73 - Bonus bollette per l'autoconsumo di energia attraverso fonti rinnovabili nel settore agro-zootecnico e per le spese di autoconsumo energetico nel settore industriale ed energivoro
            s_Causali(121) = "ELA3"
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")         ' Periodo IN YYYYMM
        ' ELA2 and ELA3 are also reported every month from elements 3530 and 3531. In 202403 to
        ' 202405 the same codes can therefore appear again from these slots.
        If s_Periodo = "202403" OrElse s_Periodo = "202404" OrElse s_Periodo = "202405" Then
            If lGenDP(3541).valore <> 0 Then
                s_Causali(122) = "ELA2"
            End If
            If lGenDP(3543).valore <> 0 Then
                s_Causali(123) = "ELA3"
            End If

            If lGenDP(3545).valore <> 0 Then
                s_Causali(124) = "ELA2"
            End If
            If lGenDP(3547).valore <> 0 Then
                s_Causali(125) = "ELA3"
            End If

            If lGenDP(3549).valore <> 0 Then '    Causale = "M054" Intervento straordinario per imprese energivore
                s_Causali(126) = "M054"
            End If
            If lGenDP(3551).valore <> 0 Then '    Causale = "M055" Intervento straordinario per imprese gasivore
                s_Causali(127) = "M055"
            End If
            If lGenDP(3553).valore <> 0 Then '    Causale = "M054" Intervento straordinario per imprese energivore
                s_Causali(128) = "M054"
            End If
            If lGenDP(3555).valore <> 0 Then '    Causale = "M055" Intervento straordinario per imprese gasivore
                s_Causali(129) = "M055"
            End If
        End If

        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202404" Then
            If lGenDP(3629).valore <> 0 Then
                s_Causali(130) = "L330"
            End If
        End If

        If lGenDP(3532).valore <> 0 Then    '    Causale = "ERLI" Riduzione della sede lavorativa per difetto di ascensore/montacarichi
            s_Causali(131) = "ERLI"
        End If

        ' This block starts in 202412 and has no end month.
        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202412" Then
            If lGenDP(3533).valore <> 0 Then    '    Causale = "EADI" Fondo regionale per i lavoratori dipendenti in cassa integrazione aziende in difficolt
                s_Causali(132) = "EADI"
            End If

            If lGenDP(3534).valore <> 0 Then    '    Causale = "ESFL" Fondo regionale per i lavoratori socialmente utili
                s_Causali(133) = "ESFL"
            End If
        End If

        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202501" Then
            If lGenDP(2319).valore <> 0 Then    '    Causale = "DPMI" Dimissioni e Risoluzioni consensuali presentate da madri nei primi 3 anni di vita del figlio, madri/padri nei primi 3 anni di accoglienza del minore adottato o in affido
                s_Causali(134) = "DPMI"
            End If
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        ' This applies only to 202502. Element 3542 can add a second DPMI next to the one from
        ' element 2319.
        If s_Periodo = "202502" Then
            If lGenDP(3542).valore <> 0 Then    '    Causale = "DPMI" Dimissioni e Risoluzioni consensuali presentate da madri nei primi 3 anni di vita del figlio, madri/padri nei primi 3 anni di accoglienza del minore adottato o in affido
                s_Causali(135) = "DPMI"
            End If
        End If

        ' This block starts in 202506 and has no end month.
        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202506" Then
            If lGenDP(2365).valore <> 0 Then    '    Causale = "ED25" Recupero contributi evasi zona franca
                s_Causali(136) = "ED25"
            End If
            If lGenDP(2367).valore <> 0 Then    '    Causale = "EDZE" Recupero contributi evasi ZES Unica
                s_Causali(137) = "EDZE"
            End If
            If lGenDP(2369).valore <> 0 Then    '    Causale = "EG35" Fondo per il contrasto delle malattie professionali
                s_Causali(138) = "EG35"
            End If
            If lGenDP(1426).valore <> 0 Then    '    Causale = "ES35" Contribuzione ridotta per datori di lavoro del Sud Italia
                s_Causali(139) = "ES35"
            End If
            If lGenDP(3628).valore <> 0 Then '    Causale = "L331" Addizionale regionale
                s_Causali(149) = "L331"
            End If
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        If s_Periodo = "202506" Then
            If lGenDP(3542).valore <> 0 Then    'Porre in raporto 0 sim.inc elibero dell 'azienda Fondo Energivori Aziende non energivore
                ' This applies only to 202506. The code again comes from element 3540, and each
                ' listed flag adds another copy of it.
                s_Causali(140) = lGenDP(3540).valore
            End If
            If lGenDP(3544).valore <> 0 Then    'Porre in raporto 0 sim.inc elibero dell 'azienda Fondo Energivori Aziende non energivore
                s_Causali(141) = lGenDP(3540).valore
            End If
            If lGenDP(3546).valore <> 0 Then    'Porre in rapporto 0 sim. incentivo  Fondo Gasivori Aziende non gasivore L.213/2023
                s_Causali(142) = lGenDP(3540).valore
            End If
            If lGenDP(3548).valore <> 0 Then    'Porre in rapporto 0 sim. incentivo Fondo Gasivori Aziende non gasivore L.213/2023
                s_Causali(143) = lGenDP(3540).valore
            End If
            If lGenDP(3550).valore <> 0 Then    'Porre in rapporto 0 Quote di Assunta dir. pubblico impiego personale in stato di disabilita'
                s_Causali(144) = lGenDP(3540).valore
            End If
            If lGenDP(3552).valore <> 0 Then    'Porre in rapporto 0 Quote Assunt. dirigenti pubbl.impieg.nei conf.solidita´stato di tutti componenti della fam.
                s_Causali(145) = lGenDP(3540).valore
            End If
            If lGenDP(3554).valore <> 0 Then    '    Causale = "ACE2" Porre in raporto 0 sim.inc elibero dell 'azienda Fondo Energivori Aziende non energivore
                s_Causali(146) = lGenDP(3540).valore
            End If
            If lGenDP(3556).valore <> 0 Then    '    Causale = "ACE3" Porre in raporto 0 sim. incentivo
                s_Causali(147) = lGenDP(3540).valore
            End If
            If lGenDP(3558).valore <> 0 Then    '    Causale = "ACE4" Porre in raporto 0 sim. incentivo
                s_Causali(148) = lGenDP(3540).valore
            End If
        End If

        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202507" Then
            If lGenDP(3524).valore <> 0 Then    '    Causale = "L577" assunzione medici specializzandi Dec-Leg. 1/2025
                s_Causali(150) = "L577"
            End If
        End If
        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202507" Then
            If lGenDP(765).valore <> 0 Then '    Causale = "S127" Proroga interventi di natura previdenziale per lavorati della scuola es.quota61 contr.e altro L.207/2024
                s_Causali(151) = "S127"
            End If
            If lGenDP(2669).valore <> 0 Then '    Causale = "S129" Trattamento pensionistico AGO in deroga
                s_Causali(152) = "S129"
            End If
            If lGenDP(755).valore <> 0 Then '    Causale = "S211" Rettifica somma aliquota pensionistica AGO escludendo errata maggiorazione
                s_Causali(153) = "S211"
            End If
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        ' In these three months, elements 3526, 3528, 3529 and 3535 report M047 or L331. Element
        ' 3526 also feeds ELAM up to 202506, and elements 3528 and 3529 fed M047 and L328 in
        ' 202309 and 202310.
        If s_Periodo = "202507" OrElse s_Periodo = "202508" OrElse s_Periodo = "202509" Then
            If lGenDP(3526).valore <> 0 Then
                s_Causali(154) = "M047"
            End If

            If lGenDP(3528).valore <> 0 Then
                s_Causali(155) = "M047"
            End If

            If lGenDP(3529).valore <> 0 Then
                s_Causali(156) = "L331"
            End If

            If lGenDP(3535).valore <> 0 Then
                s_Causali(157) = "L331"
            End If
        End If

        ' This block runs only from 202603. Earlier periods therefore never call
        ' RestituisciIndennitaMalattia or read AP.AnagraficaDP.Rows(0), which throws when the
        ' table has no rows.
        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202603" Then
            d_SommaPeps = 0
            d_SommaPeps = RestituisciIndennitaMalattia(m_Erog_perc.Erogante, AP.AnagraficaDP.Rows(0)("CodDipendente"), g_chiamata.p_Parametri.PeriodoUniEMENS)
            ' The total is compared after Utilità.Arrotonda(..., 2) and must be strictly above
            ' zero. A zero or negative result reports nothing.
            If Utilità.Arrotonda(d_SommaPeps, 2) > 0 Then
                s_Causali(158) = "0058"
            End If

            If lGenDP(2362).valore <> 0 Then '    Causale = "0060" Versamento ex Corte dei Conti
                s_Causali(159) = "0060"
            End If

            If lGenDP(2363).valore <> 0 Then '    Causale = "E777" Recupero TFR addebitato al Datore di Lavoro
                s_Causali(160) = "E777"
            End If

            If lGenDP(3536).valore <> 0 Then '    Causale = "ELM3" Bonus bollette gas
                s_Causali(161) = "ELM3"
            End If
        End If

        If Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202607" Then
            If lGenDP(1517).valore <> 0 Then '    Causale = "ED26" recupero normale decarbtip2600  Dec Leg 48/2023
                s_Causali(162) = "ED26"
            End If
            If lGenDP(1521).valore <> 0 Then '    Causale = "EDZS" recupero contr ridotto zes
                s_Causali(163) = "EDZS"
            End If
            If lGenDP(2364).valore <> 0 Then '    Causale = "EG26" fondo classificato decarbocriz tip2600 particola  decr
                s_Causali(164) = "EG26"
            End If
            If lGenDP(2366).valore <> 0 Then '    Causale = "EGZS" contr pubblico classificato zes
                s_Causali(165) = "EGZS"
            End If
            If lGenDP(2359).valore <> 0 Then '    Causale = "EZE1" sgrav decar tipologia contributiva 2600
                s_Causali(166) = "EZE1"
            End If
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        ' This applies only to 202607. The code comes from element 3540, with one slot for each
        ' non-zero flag among elements 3542 to 3552.
        If s_Periodo = "202607" Then
            If lGenDP(3542).valore <> 0 Then    'Porre in rapporto 0 Quote Assunta a det del sem.inc. elibero dell 'azienda Fondo Energivori Aziende non energivore
                s_Causali(167) = lGenDP(3540).valore
            End If
            If lGenDP(3544).valore <> 0 Then    'Porre in rapporto 0 Quote Assunta a det del sem.inc. elibero dell' azienda Fondo Energivori Aziende non energivore
                s_Causali(168) = lGenDP(3540).valore
            End If
            If lGenDP(3546).valore <> 0 Then    'Porre in rapporto 0 Quote Assunta a det Fondo Gasivori Aziende non Gasivore L.213/2023
                s_Causali(169) = lGenDP(3540).valore
            End If
            If lGenDP(3548).valore <> 0 Then    'Porre in rapporto 0 Quote Assunta a det Fondo Gasivori Aziende non Gasivore L.213/2023
                s_Causali(170) = lGenDP(3540).valore
            End If
            If lGenDP(3550).valore <> 0 Then    'Porre in rapporto 0 Quote Assunta a det Dir. pubblico impiego personale in stato di disabilita'
                s_Causali(171) = lGenDP(3540).valore
            End If
            If lGenDP(3552).valore <> 0 Then    'Porre in rapporto 0 Quote Assunta a det Dirigenti pubblici impieg. nei conf.solidita´ stato di tutti componen fam
                s_Causali(172) = lGenDP(3540).valore
            End If
        End If

        If lGenDP(2202).valore <> 0 Then '    Causale = "ESTA" Eventi stagionali agricoli
            s_Causali(174) = "ESTA"
        End If

        s_Periodo = Format(g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM")
        ' This applies only to 202609. Eight flags, each adding another copy of element 3540's
        ' code in its own slot.
        If s_Periodo = "202609" Then   'periodo ricevuto in input in formato yyyymm
            'Porre in rap.0 incentivo elib.dell'az.Fondo Energivori Aziende non energivore date delibera
            If lGenDP(3556).valore <> 0 Then
                s_Causali(175) = lGenDP(3540).valore
            End If
            'Porre in rap.0 incentivo elib.dell'az.Fondo Energivori Aziende non energivore date delibera
            If lGenDP(3542).valore <> 0 Then
                s_Causali(176) = lGenDP(3540).valore
            End If
            'Porre in rap.0 incentivo elib.dell'az.Fondo Energivori Aziende non energivore date delibera
            If lGenDP(3544).valore <> 0 Then
                s_Causali(177) = lGenDP(3540).valore
            End If
            'Porre in rap.0 incentivi elib.dell'az.Fondo Gasivori Aziende non Gasivore Legge 213/2023
            If lGenDP(3546).valore <> 0 Then
                s_Causali(178) = lGenDP(3540).valore
            End If
            'Porre in rap.0 incentivo elib.dell'az.Fondo Gasivori Aziende non Gasivore Legge 213/2023
            If lGenDP(3548).valore <> 0 Then
                s_Causali(179) = lGenDP(3540).valore
            End If
            'Porre in rap.0 Quote assunt.dir.pubbl.impiego personale in stato di disabilita'
            If lGenDP(3550).valore <> 0 Then
                s_Causali(180) = lGenDP(3540).valore
            End If
            'Porre in rap.0 Quote assunz. Dir.pubbl.impieg.nei conf.solidita´ stato di tutti componen fam
            If lGenDP(3552).valore <> 0 Then
                s_Causali(181) = lGenDP(3540).valore
            End If
            'Porre in rap.0  Quote assunz.  Dir.pubbl.impieg. in stato di disabilita'
            If lGenDP(3554).valore <> 0 Then
                s_Causali(182) = lGenDP(3540).valore
            End If
        End If

        ' The whole array is returned, Nothing slots included, so its length is 184 whatever the
        ' input.
        Return s_Causali
    End Function

End Module
