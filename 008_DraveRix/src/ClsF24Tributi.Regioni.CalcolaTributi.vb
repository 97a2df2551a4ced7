Imports FeniceUCCore.Utilità
Imports FeniceUCCore
Imports EvmeLin
Imports RenvoLin
Imports SyriVio

Partial Public Class ClsF24Tributi

#Region " Dichiarazioni Private "
#End Region

#Region " Analisi Regioni "

    'ANALIZZA I TOTALIZZATORI DELLE REGIONI
    Public Sub AnalizzaTotalizzatoriRegioni()

        ' An exception stops every remaining cost centre and region. Rows already added stay
        ' in ListaTributi.
        Try
            Dim tipoImposta As String
            For Each Tot As F24.TotalizzatoreCentrodiCosto In llTotCC
                For Each R As clsRegioni.TRegioni In Tot.RiepReg
                    ' This applies only to December of 2005 or earlier, with Anno in MM/YYYY
                    ' form.
                    If Left(Anno, 2) = "12" And Right(Anno, 4) <= 2005 Then
                        tipoImposta = "3815"
                        If R.ImpAC <> 0 Then
                            ' Imp885 is netted only against the first row a region produces,
                            ' then zeroed, so the rows that follow are not reduced again. The
                            ' checks run in the order ImpAC, ImpAP, Imp1167, Imp1115, and
                            ' reordering them moves the deduction to another row. Example:
                            ' ImpAC 100.50 with Imp885 30.25 gives 70.25, and Imp885 150 gives
                            ' 0 because the net is floored at zero.
                            Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, Mese, Anno, R.ImpAC, IIf(Math.Round(R.ImpAC - R.Imp885, 2) >= 0, Math.Round(R.ImpAC - R.Imp885, 2), 0), 0, R.Imp885, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                            F24.ListaTributi.Add(F)
                            R.Imp885 = 0
                        End If
                        If R.ImpAP <> 0 Then
                            ' The reference year is the previous year with month "00".
                            ' Example: Anno "03/2016" gives "00/2015".
                            Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, Mese, "00/" & CStr(Val(Right(Anno, 4)) - 1), R.ImpAP, IIf(Math.Round(R.ImpAP - R.Imp885, 2) >= 0, Math.Round(R.ImpAP - R.Imp885, 2), 0), 0, R.Imp885, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                            F24.ListaTributi.Add(F)
                            R.Imp885 = 0
                        End If
                    End If
                    ' This is a string comparison on fixed-width YYYYMM, so lexical order
                    ' matches date order. From 201507 a negative amount goes out as a 1669
                    ' credit row; before that, any nonzero amount goes out as 3802.
                    If Parametri.Periodo >= "201507" Then
                        If R.Imp1167 > 0 Then
                            tipoImposta = "3802"
                            Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, Mese, Anno, R.Imp1167, IIf(Math.Round(R.Imp1167 - R.Imp885, 2) >= 0, Math.Round(R.Imp1167 - R.Imp885, 2), 0), 0, R.Imp885, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                            F24.ListaTributi.Add(F)
                            R.Imp885 = 0
                        ElseIf R.Imp1167 < 0 Then
                            tipoImposta = "1669"
                            ' The credit is the absolute value of the rounded difference, and
                            ' the month is left blank. Example: Imp1167 -40 with Imp885 10
                            ' gives a credit of 50.
                            Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, String.Empty, Anno, R.Imp1167, 0, IIf(Math.Abs(Math.Round(R.Imp1167 - R.Imp885, 2)) >= 0, Math.Abs(Math.Round(R.Imp1167 - R.Imp885, 2)), 0), 0, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                            F24.ListaTributi.Add(F)
                            R.Imp885 = 0
                        End If
                        If R.Imp1115 > 0 Then
                            tipoImposta = "3802"
                            Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, Mese, "00/" & CStr(Val(Right(Anno, 4)) - 1), R.Imp1115, IIf(Math.Round(R.Imp1115 - R.Imp885, 2) >= 0, Math.Round(R.Imp1115 - R.Imp885, 2), 0), 0, R.Imp885, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                            F24.ListaTributi.Add(F)
                            R.Imp885 = 0
                        ElseIf R.Imp1115 < 0 Then
                            tipoImposta = "1669"
                            Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, String.Empty, "00/" & CStr(Val(Right(Anno, 4)) - 1), R.Imp1115, 0, IIf(Math.Abs(Math.Round(R.Imp1115 - R.Imp885, 2)) >= 0, Math.Abs(Math.Round(R.Imp1115 - R.Imp885, 2)), 0), 0, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                            F24.ListaTributi.Add(F)
                            R.Imp885 = 0
                        End If
                    Else
                        If R.Imp1167 <> 0 Then
                            tipoImposta = "3802"
                            Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, Mese, Anno, R.Imp1167, IIf(Math.Round(R.Imp1167 - R.Imp885, 2) >= 0, Math.Round(R.Imp1167 - R.Imp885, 2), 0), 0, R.Imp885, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                            F24.ListaTributi.Add(F)
                            R.Imp885 = 0
                        End If
                        If R.Imp1115 <> 0 Then
                            tipoImposta = "3802"
                            Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, Mese, "00/" & CStr(Val(Right(Anno, 4)) - 1), R.Imp1115, IIf(Math.Round(R.Imp1115 - R.Imp885, 2) >= 0, Math.Round(R.Imp1115 - R.Imp885, 2), 0), 0, R.Imp885, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                            F24.ListaTributi.Add(F)
                            R.Imp885 = 0
                        End If
                    End If

                    ' From 201507, Imp2051 and Imp2055 go only into the credit column under
                    ' 3796, and a negative value becomes 0.
                    If Parametri.Periodo >= "201507" Then
                        tipoImposta = "3796"
                        If R.Imp2051 <> 0 Then
                            Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, String.Empty, "00/" & CStr(Val(Right(Anno, 4)) - 1), 0, 0, IIf(Math.Round(R.Imp2051, 2) >= 0, Math.Round(R.Imp2051, 2), 0), 0, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                            F24.ListaTributi.Add(F)
                            ' Clearing Imp885 here also stops the 3803 row further down from
                            ' being produced for this region.
                            R.Imp885 = 0
                        End If
                        If R.Imp2055 <> 0 Then
                            Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, String.Empty, "00/" & CStr(Val(Right(Anno, 4)) - 1), 0, 0, IIf(Math.Round(R.Imp2055, 2) >= 0, Math.Round(R.Imp2055, 2), 0), 0, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                            F24.ListaTributi.Add(F)
                            R.Imp885 = 0
                        End If
                    End If
                    tipoImposta = "3803"
                    If R.Imp886 <> 0 Then
                        Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, Mese, "00/" & CStr(Val(Right(Anno, 4)) - 1), R.Imp886, IIf(Math.Round(R.Imp886, 2) >= 0, Math.Round(R.Imp886, 2), 0), 0, 0, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                        F24.ListaTributi.Add(F)
                    End If
                    tipoImposta = "3790"
                    If R.Imp1211 <> 0 Then
                        Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, Mese, "00/" & CStr(Val(Right(Anno, 4)) - 1), R.Imp1211, IIf(Math.Round(R.Imp1211, 2) >= 0, Math.Round(R.Imp1211, 2), 0), 0, 0, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                        F24.ListaTributi.Add(F)
                    End If
                    tipoImposta = "3803"
                    ' This row appears only while Imp885 is still nonzero, which means no
                    ' earlier row for this region has consumed and cleared it.
                    If R.Imp885 <> 0 Then
                        Dim F As New F24.F24Dati(Variabili.F24Sezione.Regioni, R.Cod, tipoImposta, Mese, String.Empty, R.Imp885, 0, 0, 0, 0, 0, False, False, True, "", "", "", "", "") With {.CentriDiCosto = Tot.CodiceCC}
                        F24.ListaTributi.Add(F)
                    End If
                Next
            Next
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "AnalizzaTotalizzatoriRegioni")
        End Try

    End Sub

#End Region

#Region " Analisi INAIL "

    'CALCOLA I DATI DI INAIL
    Public Sub CalcolaTributiINAIL()
        Dim Inail As Double = 0
        Dim PosizioneInail As String = Trim(CStr(Nz(F24.AE.S11, "", True)))
        Dim PoNu, PoCC As String
        PoNu = String.Empty : PoCC = String.Empty
        Try
            ' Longer codes drop the first character into neither field. The last two
            ' characters become PoCC and the middle becomes PoNu. Example: "A12345BC" gives
            ' PoNu "12345" and PoCC "BC". A code one character long, or empty, leaves both
            ' fields empty.
            If PosizioneInail.Length > 2 Then
                PoNu = PosizioneInail.Substring(1, PosizioneInail.Length - 3)
                PoCC = PosizioneInail.Substring(PosizioneInail.Length - 2)
            ElseIf PosizioneInail.Length = 2 Then
                PoCC = PosizioneInail
            End If
            If Mese = "01" And Nz(F24.AE.N05, 0, True) < 0 Then
                ' Capacity is debits minus credits over every row already in ListaTributi, so
                ' it only means something after the other sections have been generated.
                Dim Capienza As Double = CapienzaF24(Variabili.F24Sezione.Tutte, 0)
                Inail = Math.Abs(Nz(F24.AE.N05, 0, True))

                ' When the credit exceeds capacity, only the icon changes to a warning; the
                ' user can still import.
                Select Case GestioneMessaggi.FinestraMessaggio("In Eroganti -> Dati Anagrafici -> INAIL è presente un importo a credito di € " & Inail & vbCrLf &
                                                    "La capienza massima risulta essere di € " & Capienza & vbCrLf & vbCrLf &
                                                    "Si desidera eseguire l'importazione?",
                                                    MsgBoxStyle.YesNo Or If(Capienza < Inail, MsgBoxStyle.Exclamation, MsgBoxStyle.Question), "Importazione INAIL", 0, 14, True, False, "", "", "", "", "").TastoPremuto
                    ' The credit row is added only on Yes; any other answer adds nothing.
                    Case MsgBoxResult.Yes
                        ' CentriDiCosto "-1" means the row is tied to no cost centre. Nume
                        ' comes from the clock year, not from Anno. Example: a run in 2024
                        ' gives "902024".
                        Dim F As New F24.F24Dati(Variabili.F24Sezione.INAIL, String.Empty, String.Empty, String.Empty, String.Empty, 0, 0, Inail, 0, 0, 0, False, False, True, Nz(F24.AE.Csin, "", True), "", "", "", "") With {.PoNu = PoNu, .PoCC = PoCC, .Nume = "90" & Format(Now.Year, ""), .Caus = "P", .CentriDiCosto = "-1"}
                        F24.ListaTributi.Add(F)
                End Select
            ElseIf (Mese = "01" And Nz(F24.AE.N05, 0, True) > 0) Or
                (Mese = "04" And Nz(F24.AE.N06, 0, True) > 0) Or
                (Mese = "07" And Nz(F24.AE.N07, 0, True) > 0) Or
                (Mese = "10" And Nz(F24.AE.N08, 0, True) > 0) Then
                Select Case Mese
                    Case "01"
                        Inail = CDbl(F24.AE.N05)
                    Case "04"
                        Inail = CDbl(F24.AE.N06)
                    Case "07"
                        Inail = CDbl(F24.AE.N07)
                    Case "10"
                        Inail = F24.AE.N08
                End Select
                Dim F As New F24.F24Dati(Variabili.F24Sezione.INAIL, String.Empty, String.Empty, String.Empty, String.Empty, 0, Inail, 0, 0, 0, 0, False, False, True, Nz(F24.AE.Csin, "", True), "", "", "", "") With {.PoNu = PoNu, .PoCC = PoCC, .Nume = "90" & Format(Now.Year, ""), .Caus = "P", .CentriDiCosto = "-1"}
                F24.ListaTributi.Add(F)
            End If
            ' For this single period the code only warns and generates nothing extra.
            If Anno = "09/2006" Then
                GestioneMessaggi.FinestraMessaggio("Addizionale INAIL 2000-2002 non gestita!", MsgBoxStyle.Exclamation, "", 0, 14, True, False, "", "", "", "", "")
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CalcolaTributiINAIL")
        End Try
    End Sub

#End Region

#Region " Funzioni di utilità "

    'Ricerca la capienza massima disponibile di tributi nella sezione specificata
    Public Function CapienzaF24(ByVal Sezione As Variabili.F24Sezione, Optional ByVal Foglio As Integer = Nothing) As Double
        Dim Capienza As Double = 0
        Try
            Dim ls As IEnumerable(Of F24.F24Dati)
            ' A null ListaTributi makes both sums null, and they then count as 0.
            ls = If(Sezione = Variabili.F24Sezione.Tutte, F24.ListaTributi, F24.ListaTributi?.Where(Function(t) t.Sezione = Sezione))
            Dim TotDebCapienza As Double? = If(Foglio <> Nothing, ls?.Where(Function(t) t.Foglio = Foglio).Sum(Function(t) t.ImDe), ls?.Sum(Function(t) t.ImDe))
            Dim TotCrCapienza As Double? = If(Foglio <> Nothing, ls?.Where(Function(t) t.Foglio = Foglio).Sum(Function(t) t.ImCr), ls?.Sum(Function(t) t.ImCr))
            Capienza = TotDebCapienza.GetValueOrDefault() - TotCrCapienza.GetValueOrDefault()
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CapienzaF24")
        End Try
        ' After an error, 0 is returned.
        Return Capienza
    End Function

#End Region

#Region " Altri Enti "

    'ANALISI DEGLI ALTRI ENTI
    Public Sub CalcolaTributiAltriEnti()
        ' For periods up to 201412 the user is told and nothing is generated. Later periods
        ' also produce no rows here.
        If Parametri.Periodo <= "201412" Then
            GestioneMessaggi.FinestraMessaggio("L'importazione della sezione Altri Enti non è disponibile in questa applicazione!", MsgBoxStyle.Exclamation, "Altri Enti", 0, 14, True, False, "", "", "", "", "")
            Return
        End If
    End Sub

#End Region

#Region " Impostazione Tributi "

    ''' <summary>
    ''' InizializzaListaCC runs before each analysis, and AnalizzaTotalizzatoriRegioni loops
    ''' over llTotCC.
    ''' </summary>
    Public Sub CalcolaTributiRegioni()
        InizializzaListaCC()
        AnalizzaTotalizzatoriRegioni()
    End Sub

    Public Sub CalcolaTributiComuni()
        InizializzaListaCC()
        AnalizzaTotalizzatoriComuni()
    End Sub

    ''' <summary>
    ''' Codes are generated in this fixed order, which is the order their rows are appended to
    ''' ListaTributi.
    ''' </summary>
    Public Sub CalcolaTributiErario()

        'INIZIALIZZA LA LISTA DEI CENTRI DI COSTO CON LORO TOTALIZZATORI
        InizializzaListaCC()
        '1001 - Ritenute su redditi di lavoro dipendente e assimilati
        Genera1001()
        '1002 - Ritenute su redditi di lavoro autonomo
        Genera1002()
        '1012 - Ritenute sui trattamenti di fine mandato corrisposti ad amministratori ed associati a collegi sindacali
        Genera1012()
        '1013 - Ritenute sui trattamenti di fine mandato corrisposti ad amministratori ed associati a collegi sindacali
        Genera1013()
        '1004 – Ritenute su redditi di lavoro dipendente relative ai lavoratori frontalieri
        Genera1004()
        '1053 - Trattamenti integrativi CU2015  cod. 1 Trattamento integrativo
        Genera1053()
        '1057 - Bonus irpef (trattamento integrativo) erogato dai sostituti d'imposta ai soggetti incapienti CU2015 cod.17 e cod.18
        Genera1057()
        '1066 - Trattamento integrativo speciale art.1 comma 122 legge n. 190 del 23/12/2014 CU2015 cod.48 e cod.49
        Genera1066()
        '1075 – Bonus ristorazione D.L. n. 34/2020
        Genera1075()
        '1076 – Bonus sanificazione D.L. n. 34/2020
        Genera1076()
        '1618 - Ritenute su redditi dei fondi pensione percepiti dai soggetti residenti
        Genera1618()
        '1619 - Ritenute sui rendimenti accantonati nei fondi di cui all’art.27 co.1 e 2 del DL 185/2008 e  sui rendimenti accantonati da forme di previdenza complementare
        Genera1619()
        '1627 - Imposta sostitutiva delle plusvalenze
        Genera1627()
        '1629 - Ritenute alla fonte sui redditi di capitale di fonte nazionale
        Genera1629()
        '1630 - Ritenute alla fonte sui redditi diversi (premi e vincite)
        Genera1630()
        '1631 – Ritenute alla fonte sui compensi di usufruttuari di assicurazioni sulla vita e di rendite vitalizie in relazione al rendimento derivante dall’investimento dei capitali corrisposti in previsione della loro restituzione
        Genera1631()
        '1632 – Tassa sulle concessioni governative sulle rinunzie alla restituzione di capitali assicurati
        Genera1632()
        '1633 – Tassa sulle concessioni governative - cessione/affitto di azienda
        Genera1633()
        '1655 – Acconto contributo di solidarietà
        Genera1655()
        '1699 – Canone ricognitorio per la concessione del demanio marittimo
        Genera1699()
        '1701 – Utilizzo di beni comuni in affidamento per aree pubbliche socialmente utili
        Genera1701()
        '1702 – Utilizzo di beni comuni in affidamento per aree pubbliche socialmente utili
        Genera1702()
        '1703 - Locazione, concessione ed affitto di beni pubblici: Soggetti diversi dalle Amministrazioni statali compreso l’Ufficio Consolare
        Genera1703()
        '1704 - Locazione, concessione ed affitto di beni pubblici: Amministrazioni statali compreso l’Ufficio Consolare
        Genera1704()
        '1712 – Restituzioni e rimborsi Trattenuta a garanzia in fase di collaudo (art. 30 d.lgs. n. 163/2006)
        Genera1712()
        '1713 – Restituzione del premio del fondo
        Genera1713()
        '1845 - Contributo sindacale a favore delle organizzazioni sindacali
        Genera1845()
        '1846 - Contributo associativo a favore delle associazioni professionali
        Genera1846()
        '4201 – Compensi erogati da soggetti terzi
        Genera4201()
        '4730 – Saldo sgravio filippine
        Genera4730()
        '4731 – Acconto sgravio filippine
        Genera4731()
    End Sub

#End Region

End Class
