' Builds the XML for one layout row `rq` under a parent element of the UniEMENS document held in
' `dom`. CreaFogliaXML first resolves a content value `Cont` from the source chosen by
' `rq.OrigineDP`: sender fields, registry tables, `GenDP` data points, computed totals or literal
' text. For some sources it instead hands the whole element construction to a `Trascodifica*` or
' `CreaElemento*` builder, which reports whether it appended anything. A resolved value then goes
' through the rules that drop optional empty or zero values, and through the subordinate rules
' kept in the shared `Subordinati` array, before it is appended as a leaf. In that array a "P" row
' records whether its group is exported and later "G" rows with the same number read that flag, so
' "P" rows must be processed before their "G" rows.
Imports System.Data.OleDb
Imports RenvoLin
Imports System.Xml
Imports QUARETROUtility
Partial Module UniEMENS


#Region "Funzioni"

#Region "Gest Struttura:"

#Region "Costruzione Albero"
    ''' <summary>
    ''' Returns True when a leaf was appended here or when a delegated builder reports it created
    ''' elements, and False otherwise. Throughout, `Cont = Nothing` is the signal that no leaf must
    ''' be written, while an empty string still produces an empty element.
    ''' </summary>
    Private Function CreaFogliaXML(ByVal Parent As XmlElement, ByVal rq As cls_M_Uniemens.T_UniEMENS) As Boolean
        Dim Figlio As XmlElement = Nothing
        Dim Cont As Object = Nothing
        ' Set either by a delegated builder in the origin switch or at the end when `Cont`
        ' survives every filter; it keeps its last value if an exception is caught.
        Dim CreataFoglia As Boolean = False
        Try
            ' A row with no DP has nothing to look up, so nothing is created and False is
            ' returned.
            If rq.DP <> String.Empty Then
                Select Case rq.OrigineDP
                    ' Sender data, chosen by numeric DP code; any other code leaves `Cont` as
                    ' Nothing, so no leaf is written.
                    Case 0
                        Select Case rq.DP
                            Case 1
                                Cont = m_Mittente.RagSoc
                            Case 9
                                Cont = m_Mittente.CodFisc
                            Case 10
                                Cont = m_Mittente.CodFiscMittente
                            Case 12
                                Cont = m_Mittente.CodSedeInvio
                            Case 13
                                Cont = m_Mittente.TipoSoggetto
                        End Select
                    Case 1
                        'ANAGRAFICA
                        Cont = Nz(AE.dataTable.Rows(0)(rq.DP), "")
                        ' An empty optional value becomes Nothing so the element is skipped
                        ' entirely; a mandatory one keeps "" and is written as an empty element.
                        If Cont = "" And rq.Obbligatorio = 0 Then
                            Cont = Nothing
                        End If
                    Case 2
                        'DIPENDENTE
                        Cont = Nz(AP.AnagraficaDP.Rows(0)(rq.DP), "")
                        If Cont = "" And rq.Obbligatorio = 0 Then
                            Cont = Nothing
                        End If
                    Case 3
                        ' The numeric value of DP picks the treatment. For example, DP "275" takes
                        ' the middle branch, where the "00/00/0000" placeholder becomes "", while
                        ' DP "310" keeps the raw, untrimmed value.
                        If Val(rq.DP) <= 250 Then
                            'NDP<=250 NUMERICO O ALFANUMERICO nelle sue variabili 
                            Cont = Trim(GenDP(CInt(Val(rq.DP))).valore)
                        ElseIf Val(rq.DP) <= 300 Then
                            'NDP<=300 DATA lo tratto come ALFANUMERICO 
                            Cont = Trim(GenDP(CInt(Val(rq.DP))).valore)
                            ' Set to "" rather than Nothing, so the optional-value check further
                            ' down decides whether the element is dropped.
                            If Cont = "00/00/0000" Then
                                Cont = ""
                            End If
                        Else
                            'NDP>300 DATA 
                            Cont = GenDP(CInt(Val(rq.DP))).valore
                        End If
                    Case 4
                        'DP Orizzontali
                        Cont = CaricaDati(rq.DP, rq, Parent)
                        If Cont = "" Then
                            'PER EVITARE DICITURA   <VARIABILE></VARIABILE>  non voluta
                            If rq.Obbligatorio = 0 Then
                                Cont = Nothing
                            End If
                        End If
                    Case 5
                        ' Value taken from the `TNumDP` table at the numeric index given by DP.
                        Cont = TNumDP(CInt(Val(rq.DP)))
                    Case 6
                        'NUMERI LISTATI A TERMINE PIANO(CHE NON HANNO RIFERIMENTO SUL DISCO)
                        Select Case UCase(rq.DP)
                                'una sola per ora:
                            Case "NDENIND"
                                ' Only "NDENIND" is recognised; any other DP leaves `Cont` as
                                ' Nothing.
                                Cont = m_ndenind
                        End Select
                    Case 7
                        'DATI CALCOLATI(QUINDI IL DP NON CONTIENE UN CODICE NUMERICO
                        If GenDP(CInt(Val(rq.DP))).Tipo = "N" Then
                            ' When GenDP(2200) is "P" or "S", the value is a total computed by
                            ' `TotalizzaPercipiente` from the erogante, GenDP(10), the DP code and
                            ' GenDP(1026); otherwise it is the data point's own value.
                            Select Case GenDP(2200).valore
                                Case "P", "S"
                                    Cont = TotalizzaPercipiente(m_Erog_perc.Erogante, GenDP(10).valore, rq.DP, GenDP(1026).valore)
                                Case Else
                                    Cont = GenDP(CInt(Val(rq.DP))).valore
                            End Select
                        End If
                    Case 8
                        ' The DP text itself is the content written into the element.
                        Cont = rq.DP
                    ' These codes build whole subtrees through helpers. `Cont` stays Nothing, so
                    ' the generic leaf code below is skipped and the result comes from the helper.
                    Case 13
                        Select Case rq.DP
                            Case "Giorn2011"
                                '   Se Esporta Pregresso va fatto dopo Tutto e quindi qui skippa.
                                If mEsportaPregresso Then
                                    ' Runs only when `mEsportaPregresso` is set; otherwise
                                    ' "Giorn2011" produces nothing and returns False.
                                    CreataFoglia = mdlFunzioniVarie.CreaElementoPregresso(m_Erog_perc.Erogante, AP.AnagraficaDP.Rows(0)("CodDipendente"), dom, Parent, cTabCauPre)
                                End If
                            Case "Giorno"
                                ' CIG exports use the CIG-specific day builder; every other export
                                ' type uses `CreaElementoGiorno`.
                                Select Case sc_SisCalc.g_chiamata.p_Parametri.TipoXML 'INPS
                                    Case enumTipoXML.CIG
                                        ' mod elabScelta
                                        CreataFoglia = CreaElementoGiornoUniCIG(Parent, False)
                                    Case Else
                                        'è gestito all'interno della funzione anche la creazione di appalti e sedi
                                        CreataFoglia = CreaElementoGiorno(Parent)
                                End Select
                            Case "GiornoMP"
                                'è gestito all'interno della funzione anche la creazione di appalti e sedi
                                CreataFoglia = CreaElementoGiorno(Parent, True)
                            Case "InfoAggCau"
                                CreataFoglia = CreaElementoInfoAggCausaliContrib(Parent)
                            Case "EventiCIG"
                                ' Event elements are built only for CIG exports; for other types
                                ' nothing is written.
                                Select Case sc_SisCalc.g_chiamata.p_Parametri.TipoXML 'INPS
                                    Case enumTipoXML.CIG
                                        CreataFoglia = CreaElementoGestioneEventiCIG(Parent)
                                End Select
                        End Select
                    ' Origins 105–199 and 300–399 translate the DP into a value through
                    ' `Trascodifica` and continue through the leaf filters. The other numbered
                    ' ranges delegate element creation to a builder.
                    Case 105 To 199
                        '*************************************************
                        'MALATTIA
                        Select Case rq.DP
                            Case 1757 To 1762, 1735 To 1740
                                If Trascodifica(rq.DP, rq.OrigineDP) = "AOA" Then
                                    Cont = Trascodifica(rq.DP, rq.OrigineDP)
                                Else
                                    Cont = Trascodifica(rq.DP, rq.OrigineDP)
                                End If
                            Case Else
                                Cont = Trascodifica(rq.DP, rq.OrigineDP)
                        End Select
                    ' `Cont` is cleared before delegating, so the builder's output is not followed
                    ' by a second generic leaf.
                    Case 200 To 299
                        Cont = Nothing
                        'automatico se trova qualcosa da scrivere continua , altrimenti esclude e basta.
                        CreataFoglia = Trascodifica200(rq.OrigineDP, Parent)
                    Case 300 To 399
                        'parcellazione. Riporto NULL.
                        Cont = Trascodifica(rq.DP, rq.OrigineDP)
                    Case 400 To 499
                        ' `Cont` is still Nothing from its initialisation here; the builder also
                        ' receives the element name `rq.Sottochiave`.
                        CreataFoglia = Trascodifica400(rq.OrigineDP, Parent, rq.Sottochiave)
                    Case 500 To 599
                        Cont = Nothing
                        CreataFoglia = Trascodifica500(rq.OrigineDP, Parent)
                    Case 600 To 699
                        Cont = Nothing
                        CreataFoglia = Trascodifica600(rq.OrigineDP, Parent)
                    Case 1500 To 1599
                        Cont = Nothing
                        CreataFoglia = Trascodifica1500(rq.OrigineDP, Parent)
                    Case 1600 To 1699
                        Cont = Nothing
                        CreataFoglia = Trascodifica1600(rq.OrigineDP, Parent)
                    ' Unknown origins produce nothing.
                    Case Else
                        Cont = Nothing
                End Select

                '************************************
                'RIEPILOGO CONT NULL O VALIDO: SE OBBLIGATORIO E' NULL O ZERO NON CREO LA FOGLIA
                If Not IsNothing(Cont) Then
                    ' Runs before the validity check, so the check applies to the formatted value
                    ' whenever `FormattaValore` updates `Cont`.
                    FormattaValore(rq.Tipo, rq, Cont)
                    ' Only optional rows whose value `ValoreValido` rejects enter this block; each
                    ' case decides whether that invalid value is still exported.
                    If rq.Obbligatorio = 0 And Not ValoreValido(Cont) Then
                        'SE NON E' OBBLIGATORIO
                        'IL CAMPO NON VA CREATO SE IL VALORE E': ZERO='0000'= CONTENUTO ALLO SCOPO POSSONO ESSERE ESCLUSE ALCUNE VARIABILI OPPURE
                        'E' STATO FORZATO MANUALMENTE A NULL ANCHE SE OBBLIGATORIO. (--->MA IN COMPENSO IL CAMPO AEXP APPARE VUOTO)
                        Select Case UCase(rq.DP)
                            ' Kept only when characters 5 and 6 of `Periodo` are "02"; in any
                            ' other period the optional value is dropped.
                            Case "1027" 'AEXP(01)/001027
                                If Mid(sc_SisCalc.g_chiamata.p_Parametri.Periodo, 5, 2) <> "02" Then Cont = Nothing
                            ' Kept only when characters 5 and 6 of `Periodo` are "03" and
                            ' GenDP(217) is "S"; in every other case it is dropped.
                            Case "1734" 'AgevAmbPf(01)/001734  !! SE invio  Emens è S bianco altrimenti
                                If Mid(sc_SisCalc.g_chiamata.p_Parametri.Periodo, 5, 2) = "03" Then
                                    If GenDP(217).valore <> "S" Then 'sotto campo flag bianca
                                        Cont = Nothing
                                    End If
                                Else
                                    Cont = Nothing
                                End If
                            Case "1779", "A1418", "A1480"
                                ' Kept only when GenDP(1766) plus GenDP(2212) is nonzero. For
                                ' example, 0 and 0 drop the element, while 0 and 5 keep it.
                                If Not (GenDP(1766).valore + GenDP(2212).valore = 0) Then
                                Else
                                    Cont = Nothing
                                End If
                            Case "1627"
                                ' Kept only when GenDP(1479) is nonzero.
                                If GenDP(1479).valore <> 0 Then
                                Else
                                    Cont = Nothing
                                End If
                            Case "2205"
                                ' Kept only when GenDP(2203) is nonzero.
                                If GenDP(2203).valore <> 0 Then
                                Else
                                    Cont = Nothing
                                End If
                            Case "243"
                                ' Kept only when the data point's own value is non-empty.
                                If GenDP(243).valore <> String.Empty Then
                                Else
                                    Cont = Nothing
                                End If
                            Case Else
                                'questo va trattato caso per caso..serve per non fare diventare obbligatorio un campo che è vuoto o a zero
                                'vedi IdFase che l'abbiamo esportato a Nothing per la 10L che non lo vuole
                                If Not Nz(rq.EsportaAncheSeZero, False) Then
                                    Cont = Nothing
                                End If
                        End Select
                    End If
                End If
                '************************************
                'nei casi dove non vanno scritti i subordinati
                If Not IsNothing(Cont) Then
                    If Not rq.DPSubordinato = "" Then
                        ' Strips the prefix letter, so "P1752" gives "1752", which is then
                        ' compared with the numeric DP lists below.
                        Dim DP As String = Mid(rq.DPSubordinato, 2)
                        Select Case DP
                            Case 1751, 1752, 1753, 1754, 1755, 1756 'Ore IND Categ Stipendio (GIORNO ERA GUIDA VECCHIO TRACIATO FINO AL 01.2011
                                'GUIDA VECCHIO TRACIATO FINO AL 01.2011
                                'Direttore di macchina 09.2013
                                Select Case UCase(Left(rq.DPSubordinato, 1))
                                    Case "P"
                                        If IsNumeric(Mid(rq.DPSubordinato, 2)) Then
                                            If sc_SisCalc.g_chiamata.p_Parametri.TipoXML = enumTipoXML.CIG Then
                                                ' For CIG, an "X" in the data point 1540 below
                                                ' suppresses the group. For example, "P1752" checks
                                                ' GenDP(212).
                                                If GenDP(CInt(Mid(rq.DPSubordinato, 2) - 1540)).valore = "X" Then
                                                    Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = False
                                                    Cont = Nothing
                                                Else
                                                    ' The payment indicator is indexed by DP minus 1750,
                                                    ' so "P1752" reads index 2. Values 0, 1 and 3 keep
                                                    ' the group; any other value keeps it only when
                                                    ' GenDP(DP+6), here GenDP(1758), is 23 or 40.
                                                    Select Case mPagamentoDirettoCIG(CInt(Mid(rq.DPSubordinato, 2) - 1750))
                                                        Case 0, 1, 3
                                                            Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                                        Case Else
                                                            Select Case GenDP(CInt(Mid(rq.DPSubordinato, 2) + 6)).valore
                                                                Case 23, 40
                                                                    Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                                                Case Else
                                                                    Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = False
                                                                    Cont = Nothing
                                                            End Select
                                                    End Select
                                                End If
                                            Else
                                                ' Same decision as the CIG branch, without the "X"
                                                ' suppression check.
                                                Select Case mPagamentoDirettoCIG(CInt(Mid(rq.DPSubordinato, 2) - 1750))
                                                    Case 0, 1, 3
                                                        Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                                    Case Else
                                                        Select Case GenDP(CInt(Mid(rq.DPSubordinato, 2) + 6)).valore
                                                            Case 23, 40
                                                                Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                                            Case Else
                                                                Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = False
                                                                Cont = Nothing
                                                        End Select
                                                End Select
                                            End If
                                        End If
                                    ' A "G" row is dropped when its "P" row marked the group as
                                    ' not exported.
                                    Case "G"
                                        If IsNumeric(Mid(rq.DPSubordinato, 2)) AndAlso Not Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) Then
                                            Cont = Nothing
                                        End If
                                End Select
                            Case 1771, 1772, 1773, 1774, 1793, 1794, 1795, 1796
                                'da Sett2011
                                Dim mOK As Boolean = False
                                Select Case UCase(Left(rq.DPSubordinato, 1))
                                    Case "P"
                                        If IsNumeric(Mid(rq.DPSubordinato, 2)) Then
                                            If Not mOK Then
                                                ' Only the value "MAL" gets special handling here;
                                                ' any other value marks the group as exported.
                                                Select Case Cont
                                                    Case "MAL"
                                                        ' The period is formatted as fixed-width yyyyMM
                                                        ' text, so string comparison follows calendar order.
                                                        ' From the threshold period on, "MAL" is not written
                                                        ' as a leaf.
                                                        If Format(sc_SisCalc.g_chiamata.p_Parametri.PeriodoUniEMENS, "yyyyMM") >= "202603" Then
                                                            Dim mData As Date = sc_SisCalc.g_chiamata.p_Parametri.PeriodoUniEMENS
                                                            Select Case Mid(rq.DPSubordinato, 2)
                                                                Case 1793 To 1796
                                                                    ' For DPs 1793–1796 the malattia difference is
                                                                    ' computed on the previous month, which
                                                                    ' `CalcolaMesePrecedente` derives with the "D"
                                                                    ' option.
                                                                    mData = CalcolaMesePrecedente(sc_SisCalc.g_chiamata.p_Parametri.PeriodoUniEMENS, "D")
                                                            End Select
                                                            'Esportazione Variabile malattia da prec della prima malatt che riguarda MAL senza retrib
                                                            CreataFoglia = CreaDiffAccreditoMalattia(m_Erog_perc.Erogante, AP.AnagraficaDP.Rows(0)("CodDipendente"), mData, Parent)
                                                            ' The difference elements come from
                                                            ' `CreaDiffAccreditoMalattia`, so the leaf is
                                                            ' suppressed. The group is also marked as not
                                                            ' exported, so its "G" rows are skipped too.
                                                            Cont = Nothing
                                                            Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = False
                                                        Else
                                                            Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                                        End If
                                                    Case Else
                                                        Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                                End Select
                                            Else
                                                Select Case Cont
                                                    Case "AOA", "INF"
                                                        Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                                    Case "DON"
                                                        Select Case sc_SisCalc.g_chiamata.p_Parametri.TipoXML 'INPS 
                                                            Case enumTipoXML.CIG
                                                                Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = False
                                                                Cont = Nothing
                                                            Case Else
                                                                Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                                        End Select
                                                    Case "AOR"
                                                        Select Case sc_SisCalc.g_chiamata.p_Parametri.TipoXML 'INPS 
                                                            Case enumTipoXML.CIG
                                                                Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                                            Case Else
                                                                Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = False
                                                                Cont = Nothing
                                                        End Select
                                                    Case Else
                                                        Select Case sc_SisCalc.g_chiamata.p_Parametri.TipoXML 'INPS 
                                                            Case enumTipoXML.CIG
                                                                Select Case Left(Cont, 2)
                                                                    Case "MV", "MA"
                                                                    Case "MC" 'è il caso dell'indennità di maternità non contemplato 19/10/2018
                                                                        'S/O MC NON ESPORTATO
                                                                End Select
                                                                Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = False
                                                                Cont = Nothing
                                                            Case Else
                                                                Select Case Left(Cont, 2)
                                                                    Case "MV", "MA", "MC"
                                                                        Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                                                    Case Else
                                                                        'S/O MC NON ESPORTATO
                                                                        Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = False
                                                                        Cont = Nothing
                                                                End Select
                                                        End Select
                                                End Select
                                            End If
                                        End If
                                    ' Same "G" rule as above: the leaf is dropped when the paired
                                    ' "P" row disabled the group.
                                    Case "G"
                                        If IsNumeric(Mid(rq.DPSubordinato, 2)) AndAlso Not Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) Then
                                            Cont = Nothing
                                        End If
                                End Select
                            Case Else
                                ' Default rule: a numeric "P" row always enables its group.
                                ' "267MP" and "268MP" use column 2 of the array, indexed by their
                                ' first three characters; for example, "P267MP" sets
                                ' `Subordinati(267, 2)`.
                                Select Case UCase(Left(rq.DPSubordinato, 1))
                                    Case "P"
                                        If IsNumeric(Mid(rq.DPSubordinato, 2)) Then
                                            Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) = True
                                        Else
                                            Select Case Mid(rq.DPSubordinato, 2)
                                                Case "267MP", "268MP"
                                                    Subordinati(CInt(Left(Mid(rq.DPSubordinato, 2), 3)), 2) = True
                                            End Select
                                        End If
                                        ' With `Codifica` "P", the row only sets the group flag
                                        ' and writes no element of its own.
                                        If Nz(rq.Codifica, "") = "P" Then Cont = Nothing
                                    Case "G"
                                        If IsNumeric(Mid(rq.DPSubordinato, 2)) Then
                                            ' A numeric "G" row is written only if its "P" row
                                            ' enabled column 1.
                                            If Not Subordinati(CInt(Mid(rq.DPSubordinato, 2)), 1) Then Cont = Nothing
                                        Else
                                            Select Case Mid(rq.DPSubordinato, 2)
                                                Case "267MP", "268MP"
                                                    ' The MP variants read column 2, matching where
                                                    ' their "P" rows stored the flag.
                                                    If Not Subordinati(CInt(Left(Mid(rq.DPSubordinato, 2), 3)), 2) Then Cont = Nothing
                                            End Select
                                        End If
                                End Select
                        End Select
                    End If
                End If
                '************************************
                'CREAZIONE FOGLIA
                If Not IsNothing(Cont) Then
                    ' Every leaf is written trimmed and in upper case.
                    Cont = Trim(UCase(Cont))

                    'COAU
                    '060731 - per renderlo più snello e leggibile, passo 2 parametri per avere 2 singole occorrenze (gli spazzi vengono eliminati in continuazione)
                    If LCase(rq.DP) = "coau" Then
                        ' COAU content is split into 2-character elements. For example, "A1 B2"
                        ' gives "A1", then the remainder " B2" is trimmed to "B2", and the loop
                        ' ends on "". With an odd length, the last element has one character.
                        Do Until Cont = ""
                            Figlio = dom.CreateElement(rq.Sottochiave, "")
                            Figlio.InnerText = Left(Trim(Cont), 2)
                            Parent.AppendChild(Figlio)
                            Figlio = Nothing
                            Cont = Mid(Trim(Cont), 3)
                        Loop
                    Else
                        Figlio = dom.CreateElement(rq.Sottochiave, "")
                        Figlio.InnerText = Trim(Cont)

                        ' determina se esportare l'attributo o meno
                        TestAttributo(Figlio, rq)

                        Parent.AppendChild(Figlio)
                        Figlio = Nothing
                    End If

                    ' Set only when an element was actually appended in this block.
                    CreataFoglia = True
                End If

                '************************************

            End If

        Catch ex As Exception
            ' Errors are collected rather than rethrown, with the DP and the row's level and order
            ' for locating it. The function then returns whatever `CreataFoglia` held when the
            ' error occurred.
            ListaErrori.Add(ex.Message & " in CreaFogliaXML" & vbCrLf & "DP: " & rq.DP & vbCrLf & "Livello: " & rq.Livello & "-" & rq.Ordinamento)
        End Try
        Return CreataFoglia
    End Function


#End Region
 
#End Region

#End Region

End Module
