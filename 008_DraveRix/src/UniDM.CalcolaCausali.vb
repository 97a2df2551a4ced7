Imports QUARETROEntity
Imports QUARETROEntityARCH
Imports BrisaLia
Imports QUARETROEntityEXT
Imports EvmeLin
Imports FeniceUCCore
Imports RenvoLin
Imports MiriMex


Partial Public Module UniDM

    ''' <summary>
    ''' Builds the mapping list for the current period. Each call appends one entry, so the list
    ''' keeps the order of the calls below. The period key used in every test is Right(Periodo, 4) +
    ''' Left(Periodo, 2). For example, "09/2022" becomes "202209". The key is compared as text, and
    ''' that only orders correctly when Periodo starts with a two-digit month and ends with a
    ''' four-digit year.
    ''' </summary>
    Private Function CalcolaCausali() As List(Of Variabili.TInfoCausContrib)

        Dim lstErr As New List(Of Variabili.TInfoCausContrib)

        ' Any exception ends the build and is passed on to the caller, so no partial list is
        ' returned.
        Try
            ' mGenDP is only touched by the .CercaElemento calls. If it is not set, only the
            ' periods that reach those calls are affected: 202209, 202307-202310, 202506 and
            ' 202607. Their build stops at the first such call.
            With mGenDP
                ' A 0 fourth argument and an empty fifth argument mark an entry with no related
                ' row and no label. These first entries are added in every period.
                CreaElementoInfoCaus(lstErr, 737, "0035", 0, "")  'Retribuzione Speciale  738 739
                CreaElementoInfoCaus(lstErr, 772, "Assegni Maggiorazione", 0, "") ' 773 774
                CreaElementoInfoCaus(lstErr, 811, "H301", 0, "")
                'Premio Produzione + AGO
                CreaElementoInfoCaus(lstErr, 756, "L072", 0, "")
                'Premio Quadriennale
                CreaElementoInfoCaus(lstErr, 758, "L073", 0, "")
                'Premio Buonuscita + AGO
                CreaElementoInfoCaus(lstErr, 764, "L074", 0, "")
                'Indennita Trasporto
                CreaElementoInfoCaus(lstErr, 1869, "L075", 0, "")
                'L537 - FISPA - Fondo integrativo servizio pubblico trasporto - 15%
                CreaElementoInfoCaus(lstErr, 2207, "L537", 0, "")
                'L539 - FISPA - Fondo integrativo servizio pubblico trasporto - 31%
                CreaElementoInfoCaus(lstErr, 2209, "L539", 0, "")

                'Competenze Supplementari Postelegraturiche Forfettarie 578.45 (UFF-SUBMINISTERO)
                CreaElementoInfoCaus(lstErr, 746, "S116", 0, "")
                'Competenze Supplementari Postelegraturiche Forfettarie 578.45 
                CreaElementoInfoCaus(lstErr, 750, "S117", 0, "")
                'Competenze Supplementari Postelegraturiche Forfettarie 578.45 
                CreaElementoInfoCaus(lstErr, 768, "S118", 0, "")
                'Competenze Supplementari Prestazioni Professionali 
                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    ' The first matching Case wins, so the order here matters. 202110 and later
                    ' takes S125, up to 202103 takes S119, and only 202104-202109 reach S123. If
                    ' the last Case were moved first, it would also catch 202110 onward.
                    Case Is >= "202110"
                        CreaElementoInfoCaus(lstErr, 638, "S125", 0, "")
                    Case Is <= "202103"
                        CreaElementoInfoCaus(lstErr, 638, "S119", 0, "")
                    Case Is >= "202104"
                        CreaElementoInfoCaus(lstErr, 638, "S123", 0, "")
                End Select

                'Indennita di Produzione - 36%
                CreaElementoInfoCaus(lstErr, 2273, "GI36", 0, "")
                'Indennita di Produzione - 48%
                CreaElementoInfoCaus(lstErr, 2276, "GI48", 0, "")
                'Indennita Esclusiva
                CreaElementoInfoCaus(lstErr, 2279, "INDO", 0, "")
                
                'Solo Fino a Settembre 2022
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) <= "202209" Then
                    'Arretrati Festivita Soppresse (Mese Attuale e Mese Precedente)
                    CreaElementoInfoCaus(lstErr, 628, "L024", 630, "")
                    'Arretrati Liquidi (Mese Attuale e Mese Precedente)
                    CreaElementoInfoCaus(lstErr, 664, "L026", 666, "")
                End If

                'Solo Fino a Dicembre 2023
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) <= "202312" Then
                    'Arretrati Ferie Anno Precedente (Solo Mese Attuale)
                    CreaElementoInfoCaus(lstErr, 660, "L025", 662, "")
                End If

                ' Only in 202204 and 202205. These months also receive the L024/L025/L026 entries
                ' from the two tests above, so the same codes appear several times with different
                ' rows.
                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    Case "202204", "202205"
                        'Arretrati Festivita Soppresse
                        CreaElementoInfoCaus(lstErr, 668, "L024", 670, "Arretrati")
                        'Arretrati Ferie Anno Precedente
                        CreaElementoInfoCaus(lstErr, 672, "L025", 676, "Arretrati")
                        'Arretrati Liquidi
                        CreaElementoInfoCaus(lstErr, 680, "L026", 682, "Arretrati")
                        'Arretrati Festivita Soppresse (gestione CC riducendo le ore spettanti 19:45/mese )
                        CreaElementoInfoCaus(lstErr, 684, "L024", 688, "Arretrati")
                        'Arretrati Ferie Anno Precedente (gestione CC riducendo le ore spettanti 19:45/mese )
                        CreaElementoInfoCaus(lstErr, 690, "L025", 692, "Arretrati")
                        'Arretrati Liquidi (gestione CC riducendo le ore spettanti 19:45/mese )
                        CreaElementoInfoCaus(lstErr, 694, "L026", 696, "Arretrati")
                        'COEFFICIENTE TUTELA INCENTIVO PO - QUOTA PARTE IN BUSTA
                        'Arretrati Festivita Soppresse (first time)
                        CreaElementoInfoCaus(lstErr, 778, "L024", 780, "Arretrati")
                        'Arretrati Ferie Anno Precedente (first time)
                        CreaElementoInfoCaus(lstErr, 782, "L025", 788, "Arretrati")
                        'Arretrati Liquidi (first time)
                        CreaElementoInfoCaus(lstErr, 796, "L026", 798, "Arretrati")
                End Select

                ' These are two single months, not a range. 202208 and 202209 get no L031 entry.
                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    Case "202207", "202210"
                        'Assegno di Attesa
                        CreaElementoInfoCaus(lstErr, 752, "L031", 0, "")
                End Select

                'Fino a Dicembre 2024
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) <= "202412" Then
                    'Differenza ex Superminimo
                    CreaElementoInfoCaus(lstErr, 2319, "DESU", 0, "")
                End If


                'TFR
                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    ' This branch runs only in 202209. Here the code comes from the value of the
                    ' same-numbered element through CercaElemento instead of a literal. If a
                    ' lookup throws, every later entry in the list is lost.
                    Case "202209"
                        CreaElementoInfoCaus(lstErr, 3507, .CercaElemento(3507).Valore, 3542, "")   'TFR
                        CreaElementoInfoCaus(lstErr, 3508, .CercaElemento(3508).Valore, 3544, "")   'TFR a favore Fondi complementari (EX-INPDAP)
                        CreaElementoInfoCaus(lstErr, 3509, .CercaElemento(3509).Valore, 3546, "")   'TFR Art. 2120
                        CreaElementoInfoCaus(lstErr, 3510, .CercaElemento(3510).Valore, 3548, "")   'TFR Enasarco
                        CreaElementoInfoCaus(lstErr, 3511, .CercaElemento(3511).Valore, 3550, "")   'Acconto su TFR
                        CreaElementoInfoCaus(lstErr, 3512, .CercaElemento(3512).Valore, 3552, "")   'Reddito figurativo su TFR
                        'Arretrati Liquidi get 2022-12 ritenute
                        CreaElementoInfoCaus(lstErr, 3501, .CercaElemento(3501).Valore, 670, "")
                        ' The related rows 670, 676 and 682 are the same ones used by the
                        ' 202204/202205 arrears entries above.
                        CreaElementoInfoCaus(lstErr, 3502, .CercaElemento(3502).Valore, 676, "")
                        CreaElementoInfoCaus(lstErr, 3503, .CercaElemento(3503).Valore, 682, "")
                        'Arretrati Liquidi dal 2023
                        CreaElementoInfoCaus(lstErr, 3504, .CercaElemento(3504).Valore, 688, "")
                        ' The related rows 688, 692 and 696 likewise repeat those of the
                        ' 202204/202205 block.
                        CreaElementoInfoCaus(lstErr, 3505, .CercaElemento(3505).Valore, 692, "")
                        CreaElementoInfoCaus(lstErr, 3506, .CercaElemento(3506).Valore, 696, "")
                        'Reddito Figurativo
                        'Presunzione retri TFR ago
                        CreaElementoInfoCaus(lstErr, 3513, .CercaElemento(3513).Valore, 3562, "")
                        'Presunzione retri TFR buonuscita
                        CreaElementoInfoCaus(lstErr, 3514, .CercaElemento(3514).Valore, 3564, "")
                        'TFR da Rimborsare dall'Archivio Unico
                        CreaElementoInfoCaus(lstErr, 3515, .CercaElemento(3515).Valore, 3566, "")
                        'Acconto di TFR da Rimborsare dall'Archivio Unico
                        CreaElementoInfoCaus(lstErr, 3516, .CercaElemento(3516).Valore, 3568, "")
                        'Reddito Figurativo da Rimborsare dall'Archivio Unico
                        CreaElementoInfoCaus(lstErr, 3517, .CercaElemento(3517).Valore, 3570, "")
                        'Accantonamento da Versare alla APS TELECOMUNICAZIONI
                        CreaElementoInfoCaus(lstErr, 3518, .CercaElemento(3518).Valore, 3572, "")
                        'Ritenute Prev Complementare FONDENERGIA B
                        CreaElementoInfoCaus(lstErr, 3519, .CercaElemento(3519).Valore, 3582, "")
                        'Integrazione Premio Buonuscita Versato INPS Gestione Telecomunicazioni
                        CreaElementoInfoCaus(lstErr, 3520, .CercaElemento(3520).Valore, 3584, "")
                        'Arretrati Per Il 1% Bonus Art. 1 e Art.2 D.L. 185/08 Conv..
                        CreaElementoInfoCaus(lstErr, 3521, .CercaElemento(3521).Valore, 3586, "")
                        'Art. 1 e Art.2 D.L. 185/08 Conv
                        CreaElementoInfoCaus(lstErr, 3522, .CercaElemento(3522).Valore, 3588, "")
                        'Arretrati Per L'Ing. Sindacale nei Giorni D.L. 169/2012
                        CreaElementoInfoCaus(lstErr, 3523, .CercaElemento(3523).Valore, 3590, "")
                        'Ing. Sindacale nei Giorni D.L. 169/2012
                        CreaElementoInfoCaus(lstErr, 3524, .CercaElemento(3524).Valore, 3592, "")
                End Select


                ' The fifteen listed months are exactly 202210 to 202312. Entry 664 takes L095
                ' here, while L026 stops at 202209, so no period gets both.
                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    Case "202210", "202211", "202212", "202301", "202302", "202303", "202304", "202305", "202306", "202307", "202308", "202309", "202310", "202311", "202312"
                        'Competenze Arretrate
                        CreaElementoInfoCaus(lstErr, 664, "L095", 666, "")
                End Select

                ' Only 202210 to 202212. These are the same rows as the 202204/202205 block, with
                ' codes L096/L097 and no label.
                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    Case "202210", "202211", "202212"
                        'Arretrati Festivita Soppresse
                        CreaElementoInfoCaus(lstErr, 668, "L096", 670, "")
                        'Arretrati Liquidi
                        CreaElementoInfoCaus(lstErr, 680, "L097", 682, "")
                        'Arretrati Festivita Soppresse (gestione CC riducendo le ore spettanti 19:45/mese )
                        CreaElementoInfoCaus(lstErr, 684, "L096", 688, "")
                        'Arretrati Liquidi (gestione CC riducendo le ore spettanti 19:45/mese )
                        CreaElementoInfoCaus(lstErr, 694, "L097", 696, "")
                        'COEFFICIENTE TUTELA INCENTIVO PO - QUOTA PARTE IN BUSTA
                        'Arretrati Festivita Soppresse (first time)
                        CreaElementoInfoCaus(lstErr, 778, "L096", 780, "")
                        'Arretrati Liquidi (first time)
                        CreaElementoInfoCaus(lstErr, 796, "L097", 798, "")
                End Select

                ' ELAM for 3526 applies up to and including 202506. In 202507-202509 the M047
                ' block further down maps 3526 instead.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) <= "202506" Then
                    'Prog - Variabile
                    CreaElementoInfoCaus(lstErr, 3526, "ELAM", 0, "")
                    ' This is nested inside the test above, so it only adds to ELAM months. It
                    ' applies to 202211 and 202212 only.
                    Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                        Case "202211", "202212"
                            'Prog - Variabile
                            CreaElementoInfoCaus(lstErr, 3541, "ELAM", 0, "")
                            CreaElementoInfoCaus(lstErr, 3542, "ELAM", 0, "")
                            CreaElementoInfoCaus(lstErr, 3543, "ELAM", 0, "")
                            CreaElementoInfoCaus(lstErr, 3544, "ELAM", 0, "")
                            CreaElementoInfoCaus(lstErr, 3545, "ELAM", 0, "")
                            CreaElementoInfoCaus(lstErr, 3546, "ELAM", 0, "")
                            CreaElementoInfoCaus(lstErr, 3547, "ELAM", 0, "")
                            CreaElementoInfoCaus(lstErr, 3548, "ELAM", 0, "")
                            CreaElementoInfoCaus(lstErr, 3549, "ELAM", 0, "")
                    End Select
                End If

                ' Single month.
                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    Case "202211"
                        'arretrati x ccnl 2019-2021
                        CreaElementoInfoCaus(lstErr, 718, "L033", 0, "")
                End Select
                'Integrazione mens
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202301" Then
                    'Arretrati Festivita Soppresse
                    CreaElementoInfoCaus(lstErr, 628, "L094", 630, "")
                    'COEFFICIENTE TUTELA INCENTIVO PO - QUOTA PARTE IN BUSTA
                    'Arretrati Festivita Soppresse (first time)
                    CreaElementoInfoCaus(lstErr, 672, "L098", 676, "")
                    'Arretrati Festivita Soppresse (gestione CC riducendo le ore spettanti 19:45/mese )
                    CreaElementoInfoCaus(lstErr, 690, "L099", 692, "")
                    'Arretrati Liquidi
                    CreaElementoInfoCaus(lstErr, 782, "L100", 788, "")
                End If

                ' From 202304 onward, with no end month.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202304" Then
                    'Ind Sede Disagiata Roma
                    CreaElementoInfoCaus(lstErr, 775, "L050", 0, "")
                    'assegno ristoro pulizia
                    CreaElementoInfoCaus(lstErr, 2318, "L062", 0, "")
                End If

                ' From 202305 onward, with no end month.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202305" Then
                    'Festività Soppresse Anno di Riferimento
                    CreaElementoInfoCaus(lstErr, 760, "L300", 0, "")
                    'Arretrati Festivita Soppresse
                    CreaElementoInfoCaus(lstErr, 698, "L301", 0, "")
                    'Festività Soppresse Anni Precedenti
                    CreaElementoInfoCaus(lstErr, 771, "L302", 0, "")
                    'Ferie e Permessi
                    CreaElementoInfoCaus(lstErr, 783, "L303", 0, "")
                    'Arretrati Ferie e Permesso
                    CreaElementoInfoCaus(lstErr, 781, "L306", 0, "")
                    'Arretrati Festività Soppresse (gestione CC riducendo le ore spettanti 19:45/mese )
                    CreaElementoInfoCaus(lstErr, 779, "L307", 0, "")
                    'Arretrati Ferie e Permessi (gestione CC riducendo le ore spettanti 19:45/mese )
                    CreaElementoInfoCaus(lstErr, 791, "L308", 0, "")

                    'Arretrati Festività soppresse
                    CreaElementoInfoCaus(lstErr, 3621, "L320", 0, "")
                    'Arretrati Ferie
                    CreaElementoInfoCaus(lstErr, 3622, "L321", 0, "")
                    'Arretrati Festività soppresse (gestione CC riducendo le ore spettanti 19:45/mese )
                    CreaElementoInfoCaus(lstErr, 3623, "L322", 0, "")
                    'Arretrati Ferie (gestione CC riducendo le ore spettanti 19:45/mese )
                    CreaElementoInfoCaus(lstErr, 3624, "L323", 0, "")
                    'Festività soppresse immediate
                    CreaElementoInfoCaus(lstErr, 3625, "L324", 0, "")
                    'Ferie immediate
                    CreaElementoInfoCaus(lstErr, 3626, "L325", 0, "")
                    'Festività soppresse immediate (gestione CC riducendo le ore spettanti 19:45/mese)
                    CreaElementoInfoCaus(lstErr, 3627, "L326", 0, "")
                    'Altre competenze LORDE
                    CreaElementoInfoCaus(lstErr, 1459, "L327", 0, "")
                End If

                ' From 202307 onward, with no end month.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202307" Then
                    'Indennità Coincidenza
                    CreaElementoInfoCaus(lstErr, 2321, "ED23", 0, "")
                    'Indennità di Produttività 36%
                    CreaElementoInfoCaus(lstErr, 2337, "EG36", 0, "")
                    'Indennità di Produttività 48%
                    CreaElementoInfoCaus(lstErr, 2339, "EG48", 0, "")
                End If

                ' The range is inclusive, 202307 to 202505. From 202506 the block at 341 maps 3628
                ' to L331, so each month has exactly one of the two.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202307" And
                Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) <= "202505" Then
                    'Maggio 2025: ANTI 24%
                    CreaElementoInfoCaus(lstErr, 3628, "L328", 0, "")
                End If

                ' Only 202307 to 202310. All twelve entries take their code from element 3540, so
                ' a failed lookup on the first call drops the whole block and everything after it.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202307" And
                    Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) <= "202310" Then
                    'arretrati x ccnl 2023-2024
                    CreaElementoInfoCaus(lstErr, 3541, .CercaElemento(3540).Valore, 0, "Arretrati")  'Competenze Variabili
                    CreaElementoInfoCaus(lstErr, 3542, .CercaElemento(3540).Valore, 0, "Arretrati")
                    CreaElementoInfoCaus(lstErr, 3543, .CercaElemento(3540).Valore, 0, "Arretrati")
                    CreaElementoInfoCaus(lstErr, 3544, .CercaElemento(3540).Valore, 0, "Arretrati")
                    CreaElementoInfoCaus(lstErr, 3545, .CercaElemento(3540).Valore, 0, "Arretrati")
                    CreaElementoInfoCaus(lstErr, 3546, .CercaElemento(3540).Valore, 0, "Arretrati")
                    CreaElementoInfoCaus(lstErr, 3547, .CercaElemento(3540).Valore, 0, "Arretrati")
                    CreaElementoInfoCaus(lstErr, 3548, .CercaElemento(3540).Valore, 0, "Arretrati")
                    CreaElementoInfoCaus(lstErr, 3549, .CercaElemento(3540).Valore, 0, "Arretrati")
                    CreaElementoInfoCaus(lstErr, 3550, .CercaElemento(3540).Valore, 0, "Arretrati")
                    CreaElementoInfoCaus(lstErr, 3551, .CercaElemento(3540).Valore, 0, "Arretrati")
                    CreaElementoInfoCaus(lstErr, 3552, .CercaElemento(3540).Valore, 0, "Arretrati")
                End If

                'Progressivi Variabili
                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    ' Only 202309 and 202310. L328 is mapped here to 3529, in addition to 3628
                    ' from the 202307-202505 range.
                    Case "202309", "202310"
                        'Assistenza Educativa Domiciliare
                        CreaElementoInfoCaus(lstErr, 3528, "M047", 0, "")
                        'ANTI 21%
                        CreaElementoInfoCaus(lstErr, 3529, "L328", 0, "")
                End Select
                ' Added in every period, whatever the month.
                CreaElementoInfoCaus(lstErr, 3530, "ELA2", 0, "")
                CreaElementoInfoCaus(lstErr, 3531, "ELA3", 0, "")
                'Integrazione Retributiva Temporanea
                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    ' Only 202403 to 202405. Each code pair appears twice, told apart only by the
                    ' month in the label.
                    Case "202403", "202404", "202405"
                        'arretrati x ccnl 2024-2024
                        CreaElementoInfoCaus(lstErr, 3542, "ELA2", 0, "Arretrati 01/2024")
                        CreaElementoInfoCaus(lstErr, 3544, "ELA3", 0, "Arretrati 01/2024")
                        CreaElementoInfoCaus(lstErr, 3546, "ELA2", 0, "Arretrati 02/2024")
                        CreaElementoInfoCaus(lstErr, 3548, "ELA3", 0, "Arretrati 02/2024")
                        CreaElementoInfoCaus(lstErr, 3550, "M054", 0, "Arretrati 01/2024")
                        CreaElementoInfoCaus(lstErr, 3552, "M055", 0, "Arretrati 01/2024")
                        CreaElementoInfoCaus(lstErr, 3554, "M054", 0, "Arretrati 02/2024")
                        CreaElementoInfoCaus(lstErr, 3556, "M055", 0, "Arretrati 02/2024")
                End Select
                ' From 202404 onward, with no end month.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202404" Then
                    'ANTI 16%
                    CreaElementoInfoCaus(lstErr, 3629, "L330", 0, "")
                End If
                ' Added in every period.
                CreaElementoInfoCaus(lstErr, 3532, "ERLI", 0, "")

                ' From 202412 onward. In 202412 these sit alongside DESU, which runs through
                ' 202412.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202412" Then
                    'Differenza Edilizia
                    CreaElementoInfoCaus(lstErr, 3533, "EADI", 0, "")
                    'ELEMENTO SFL
                    CreaElementoInfoCaus(lstErr, 3534, "ESFL", 0, "")
                End If

                ' 2319 takes DESU through 202412 and DPMI from 202501, so no period maps 2319
                ' twice.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202501" Then
                    'DIFF.PERCORSE MENS.SIGNIFIC.
                    CreaElementoInfoCaus(lstErr, 2319, "DPMI", 0, "")
                End If
                ' Exact match, 202502 only.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) = "202502" Then
                    'Arretrati DIFF.PERCORSE MENS.SIGNIFIC.
                    CreaElementoInfoCaus(lstErr, 2341, "DPMI", 0, "Arretrati")
                End If

                ' From 202506 onward. In 202506 ELAM for 3526 is still added by the test at 187.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202506" Then
                    'elemento "ED25" (amministrativi);
                    CreaElementoInfoCaus(lstErr, 2365, "ED25", 0, "")
                    'elemento "EDZE" (Addetti specialistici, reiezionale e psicologi);
                    CreaElementoInfoCaus(lstErr, 2367, "EDZE", 0, "")
                    'elemento "EG35" (Coordinatore operatore polifunzionale amministrativo);
                    CreaElementoInfoCaus(lstErr, 2369, "EG35", 0, "")
                    'elemento "ES35" (Funzionario);
                    CreaElementoInfoCaus(lstErr, 1426, "ES35", 0, "")
                    'ANTI 16%
                    CreaElementoInfoCaus(lstErr, 3628, "L331", 0, "")
                End If

                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    Case "202506", "202607"
                        ' The code is read from element 3540, so this call needs mGenDP in these
                        ' periods.
                        CreaElementoInfoCaus(lstErr, 2341, .CercaElemento(3540).Valore, 0, "Arretrati")
                End Select

                ' From 202507 onward. 3524 was otherwise mapped only in 202209, so the two never
                ' meet.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202507" Then
                    'Maggiorazione per Inquadramento post Selezioni Interne
                    CreaElementoInfoCaus(lstErr, 3524, "L577", 0, "")
                End If

                ' From 202507 onward, with no end month.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202507" Then
                    'COMMISSIONI
                    CreaElementoInfoCaus(lstErr, 765, "S127", 0, "")
                    'TICKET PRANZO
                    CreaElementoInfoCaus(lstErr, 2669, "S129", 0, "")
                    'DIARIE - DIARIE ESTERO
                    CreaElementoInfoCaus(lstErr, 755, "S211", 0, "")
                End If

                Select Case Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2)
                    ' Only 202507 to 202509. 3526 and 3528 both take M047 here. 3529 and 3535 take
                    ' L331, the same code 3628 has from 202506.
                    Case "202507", "202508", "202509"
                        'L331 anti settembre 2025
                        CreaElementoInfoCaus(lstErr, 3526, "M047", 0, "")
                        CreaElementoInfoCaus(lstErr, 3528, "M047", 0, "")
                        CreaElementoInfoCaus(lstErr, 3529, "L331", 0, "")
                        CreaElementoInfoCaus(lstErr, 3535, "L331", 0, "")
                End Select

                ' From 202607 onward, with no end month.
                If Microsoft.VisualBasic.Right(Periodo, 4) + Microsoft.VisualBasic.Left(Periodo, 2) >= "202607" Then
                    'ELEMENTO EDR6 - INDENNITA' FUORI PIANTA ORGANICA
                    CreaElementoInfoCaus(lstErr, 1517, "ED26", 0, "")
                    'ELEMENTO EDRS - DIFFERENZA PERCORSE MENSILI SIGNIFICATIVA
                    CreaElementoInfoCaus(lstErr, 1521, "EDZS", 0, "")
                    'ELEMENTO MENSILE G026 - INDENNITA' FUORI PIANTA ORGANICO 88,11%
                    CreaElementoInfoCaus(lstErr, 2364, "EG26", 0, "")
                    'ELEMENTO MENSILE GRZS - DIFFERENZA PERCORSE MENSILI SIGNIFICATIVA
                    CreaElementoInfoCaus(lstErr, 2366, "EGZS", 0, "")
                    'ELEMENTO MENSILE EZE1 - INDENNITA' SEDE DISAGIATA
                    CreaElementoInfoCaus(lstErr, 2359, "EZE1", 0, "")
                End If

            End With

        Catch ex As Exception
            Throw
        End Try
        ' Returns the complete list. Any exception raised while building it reaches the caller.
        Return lstErr
    End Function

End Module
