' Runs one calculation pass for a call: Calc uses the activity code to choose closing mode or
' normal mode. EseguiElaborazione walks the header rows of CSC.Testata and runs each selected voce
' through ElaborazioneVoce. That method follows its instruction rows and then updates the
' parametric totals through CalParTes. The steps share module and global state (GenDP, KK/KD/KA,
' Covo, CovoPosizione, Elab, Ripeti, chiusura), so CalParTes depends on EseguiElaborazione having
' set Covo and CovoPosizione for the current header row.
Imports QUARETROUtility
Imports AppSisCalc_Service.Utilità
Partial Module Calcolo
    ''' <summary>
    ''' CalParTes adds and subtracts into fixed slots of GenDP (469, 533–569, 1201–1210, 3401–3410).
    ''' AzzeramentoDPK clears ranges of it according to each entry's Tipo, so every index it uses
    ''' must stay within 0–4000.
    ''' </summary>
    Private GenDP(4000) As UtilDatabaseGen.T_GenDP
    Private cconf As New clsConfigurazioni

    Private MaxVersioneAliquote As String = ""

    ''' <summary>
    ''' These are module-level so that values written by one row of a voce stay readable by its
    ''' later rows. ElaborazioneVoce clears slots 1–80 (or 1–900) of KK, KD and KA after each voce,
    ''' and never clears slot 0.
    ''' </summary>
    Private KK(999) As Decimal
    <VBFixedString(10)> Private KA(999) As String
    <VBFixedString(10)> Private KD(999) As String
    Private Nandi(2) As Decimal
    Private Nands(2) As String
    Private TA(99) As T_AutCIG
    Private TC(40) As Decimal
    <VBFixedString(10)> Private TD(40) As String
    Private TS(99, 20) As Decimal
    Private TI(15, 5) As Decimal
    Private TT(11, 2) As Decimal
    Private TR(40) As Decimal

    Private perc As clsSistemaCalcolo.T_DatiPercipiente


    Private Interrompi As Boolean

    Private Caption As String = ""

    Public Function Calc(chiamata As Chiamata) As Integer

        Try
            ' The chiusura flag set here changes how EseguiElaborazione, ElaborazioneVoce and
            ' CalParTes behave, so it must be set before either branch runs.
            g_chiamata = chiamata
            If g_chiamata.p_Attivita = 4 Then
                chiusura = True
                Calc = f_Chiusura()
            Else
                chiusura = False
                Calc = f_Elabora()
            End If
        Catch ex As Exception
            ' Calc is never assigned on this path, so a failure inside f_Chiusura or f_Elabora
            ' returns the Integer default 0 after logging.
            RegistraErrore("Calc", "Calcolo")
        End Try

    End Function

    ''' <summary>
    ''' Visits the header rows in table order. CovoPosizione records the row index so that CalParTes
    ''' can read the same row's INPS, IRPE, TFRA, D201–D210 and Totalizzatori columns.
    ''' </summary>
    Private Sub EseguiElaborazione()
        Dim g, IniRiga As Integer
        Dim rr As DataRow = Nothing
        Dim Testata As New DataTable
        Testata = CSC.Testata
        Try
            'Eseguo la testata 
            For g = 0 To Testata.Rows.Count - 1
                rr = Testata.Rows(g)
                Covo = rr("CoVo")
                CovoPosizione = g
                If chiusura Then
                    'Solo se è stato definito un codice di tipo voce si deve necessariamente procedere all'elaborazione della stessa
                    If Covo > MaxVoci Then
                        ' Setting g to Count pushes the loop variable past its limit at Next, so
                        ' the first code above MaxVoci ends the whole closing pass.
                        g = Testata.Rows.Count
                    Else
                        TiDe(Covo).TiVo = rr("Tipo")
                        TiDe(Covo).DeVo = Nz(rr("DeVo"), "", True)
                        TiDe(Covo).InIr = "  "
                        ' A VM value equal to 10000000000.0 skips the voce. Its TiDe fields keep
                        ' the values just written, and InIr stays blank.
                        If VM(Covo).valore <> 10000000000.0 Then
                            ' The voce runs only when the check returns a starting row greater
                            ' than zero.
                            IniRiga = VerificaTestataChiu()
                            If IniRiga > 0 Then
                                'Eseguo l'elaborazione della voce denominativa
                                ElaborazioneVoce(IniRiga)
                                TiDe(Covo).InIr = Elab.InIr
                                ' Assigning Count - 1 lets Next step g past the end, so an error
                                ' or a repeat request still finishes the current voce but stops
                                ' all later ones.
                                If Elab.Errore Then g = Testata.Rows.Count - 1
                                If Ripeti Then g = Testata.Rows.Count - 1
                            End If
                        End If
                    End If
                Else
                    'PER LE NORMALI ELABORAZIONI OCCORREFARE ALTRO 
                    If SCRighe(Covo).nRighe > 0 Then 'ci sono le righe
                        'Solo se è stato definito un codice di tipo voce si deve necessariamente procedere all'elaborazione della stessa
                        If Covo > MaxVoceElaborazione Then
                            g = Testata.Rows.Count
                        Else
                            TiDe(Covo).TiVo = CStr(rr("Tipo"))
                            TiDe(Covo).DeVo = Nz(rr("DeVo"), "", True)
                            TiDe(Covo).InIr = "  "
                            ' stCE and stBo are copied only in normal mode; closing mode leaves
                            ' them as they were.
                            TiDe(Covo).stCE = Nz(rr("stCE"), False, True)
                            TiDe(Covo).stBo = Nz(rr("stBo"), False, True)
                            If VM(Covo).valore <> 10000000000.0 Then
                                IniRiga = VerificaTestataElab()
                                If IniRiga > 0 Then
                                    'Eseguo l'elaborazione della voce denominativa
                                    ElaborazioneVoce(IniRiga)
                                    TiDe(Covo).InIr = Elab.InIr
                                    If Elab.Errore Then g = Testata.Rows.Count - 1
                                    If Ripeti Then g = Testata.Rows.Count - 1
                                End If
                            End If
                        End If
                    Else
                        ' In normal mode, a voce with no rows is reported with code 29 and ends
                        ' the header pass at once.
                        cElab.VerificaErrore(Erogante, 29, VisElab.Erogante, VisElab.Percipiente, Covo, 0, SCNota, Caption, "")
                        g = Testata.Rows.Count
                    End If
                End If

            Next

        Catch ex As Exception
            RegistraErrore("EseguiElaborazione", "Calcolo")
        End Try

    End Sub

    ''' <summary>
    ''' Resets a range of one store chosen by Tipo ("DP", "KK", "KD", "KA"). Any other Tipo just
    ''' loops without changing anything.
    ''' </summary>
    Private Sub AzzeramentoDPK(Tipo As String, sDP1 As String, Optional sDP2 As String = "")
        Try
            Dim iScorre, iDP1, iDP2 As Integer
            iDP1 = CInt(sDP1)
            'Se non è stato definito sul secondo operando allora si assume il valore del primo
            If IsNumeric(sDP2) Then iDP2 = CInt(sDP2) Else iDP2 = iDP1
            'Se il valore del primo è maggiore del secondo allora si deve provvedere a INVERTIRE I VALORI
            If iDP1 > iDP2 Then
                iScorre = iDP1
                iDP1 = iDP2
                iDP2 = iScorre
            End If
            iScorre = iDP1
            Do While iScorre <= iDP2
                Select Case Tipo
                    Case "DP"

                        ' GenDP entries whose Tipo is not C, D or N are left untouched.
                        Select Case GenDP(iScorre).Tipo
                            Case "C", "D"
                                GenDP(iScorre).valore = ""
                            Case "N"
                                GenDP(iScorre).valore = 0
                        End Select
                    Case "KK"
                        KK(iScorre) = 0
                    Case "KD"
                        ' KD slots are reset to the text "00/00/0000" rather than to an empty
                        ' string.
                        KD(iScorre) = "00/00/0000"
                    Case "KA"
                        KA(iScorre) = ""
                End Select

                iScorre += 1
            Loop
        Catch ex As Exception
            RegistraErrore("AzzeramentoDPK - Tipo:" & Tipo & " - sDP1: " & sDP1 & " - sDP2:" & sDP2, "Calcolo")
        End Try

    End Sub



    ''' <summary>
    ''' Executes a voce's rows from IniRiga up to MaxRighe. Each row computes a result typed by the
    ''' operand nature, optionally stores it, and then follows the row's Istr to continue, jump,
    ''' stop or repeat.
    ''' </summary>
    Private Sub ElaborazioneVoce(IniRiga As Integer)

        Try
            Dim i, Riga As Integer
            Dim Naturad As String
            For Riga = IniRiga To MaxRighe 'ES.167
                Rivo = Riga
                If chiusura Then
                    ' In closing mode, every "Z" operation is rewritten in SC itself into a reset
                    ' ("AZ", "0"), so the change persists after this call.
                    SCNota = SC(Riga).Nota
                    Select Case SC(Riga).Oper
                        Case "Z"
                            SC(Riga).Depa = "AZ"
                            SC(Riga).Dein = "0"
                    End Select
                End If
                ' i is 0 to skip the operation, 1 to run it and then follow Istr, and 2 when the
                ' operation set Elab.Conf. With 2, Istr is ignored and the next row in sequence
                ' follows.
                i = 1
                Elab.Conf = False
                Elab.RisD = 0
                Elab.RisS = ""
                Elab.Errore = 0
                Elab.InIr = "  "
                ' With a negative VM value, only the first row's operation is skipped, but its
                ' Istr is still followed.
                If Riga = IniRiga And VM(Covo).valore < 0 Then
                    i = 0
                End If
                If i Then
                    Select Case SC(Riga).Depa
                        Case "AZ"
                            AzzeramentoDPK(SC(Riga).Opp1, SC(Riga).Opi1, SC(Riga).Opi2)
                        Case Else
                            ' Result routing: N and G use OperazNum, D and S use OperazDat into
                            ' the string result, R uses OperazDat into the numeric result, and A
                            ' uses OperazAlf. An unknown nature leaves both results at their
                            ' cleared values.
                            Naturad = CSC.NaturaDati(SC(Riga).Opp1, SC(Riga).Opi1, GenDP, SC(Riga).Oper)

                            Select Case Naturad
                                Case "N"
                                    Elab.RisD = OperazNum(Riga)
                                Case "D"
                                    Elab.RisS = OperazDat(Riga)
                                Case "A"
                                    Elab.RisS = OperazAlf(Riga)
                                Case "R"
                                    Elab.RisD = OperazDat(Riga)
                                Case "S"
                                    Elab.RisS = OperazDat(Riga)
                                Case "G"
                                    Elab.RisD = OperazNum(Riga)
                            End Select
                            ' Any nonzero Elab.Errore leaves the row loop at once and also skips
                            ' ArRisTiVo and CalParTes below.
                            If Elab.Errore Then
                                Exit For
                            Else
                                If Elab.Conf Then
                                    i = 2
                                ElseIf Trim(SC(Riga).Depa) <> "" And Naturad = "N" Then
                                    ' The result is stored only when Depa is not blank: N, R and G
                                    ' go to DestNum, D goes to DestDat, and A and S go to DestAlf,
                                    ' each with Val of Dein as the index.
                                    DestNum(SC(Riga).Depa, Val(SC(Riga).Dein))
                                ElseIf Trim(SC(Riga).Depa) <> "" And Naturad = "D" Then
                                    DestDat(SC(Riga).Depa, Val(SC(Riga).Dein))
                                ElseIf Trim(SC(Riga).Depa) <> "" And Naturad = "A" Then
                                    DestAlf(SC(Riga).Depa, Val(SC(Riga).Dein))
                                ElseIf Trim(SC(Riga).Depa) <> "" And Naturad = "R" Then
                                    DestNum(SC(Riga).Depa, Val(SC(Riga).Dein))
                                ElseIf Trim(SC(Riga).Depa) <> "" And Naturad = "S" Then
                                    DestAlf(SC(Riga).Depa, Val(SC(Riga).Dein))
                                ElseIf Trim(SC(Riga).Depa) <> "" And Naturad = "G" Then
                                    DestNum(SC(Riga).Depa, Val(SC(Riga).Dein))
                                End If
                            End If
                    End Select
                End If
                If i < 2 Then


                    Select Case Trim(SC(Riga).Istr)
                        Case "ERR"
                            Elab.Errore = 39
                            Exit For
                        Case "OUT"
                            ' Setting Riga to MaxRighe ends the For at Next. OUT ends the voce in
                            ' both modes but clears Ripeti only in normal mode.
                            Riga = MaxRighe
                            If Not chiusura Then
                                Ripeti = False
                            End If
                        ' REP ends the voce and requests a repeat only in normal mode. In closing
                        ' mode it falls through to the next row.
                        Case "REP"
                            If Not chiusura Then
                                Riga = MaxRighe
                                Ripeti = True
                            End If
                        Case ""
                            If Not chiusura Then
                                Ripeti = False
                            End If
                        Case Else

                            ' This is a jump: Istr "15" sets Riga to 14, and Next advances it to
                            ' row 15. A non-numeric Istr gives Val 0, so execution moves to row 0.
                            Riga = Val(SC(Riga).Istr) - 1
                    End Select
                End If
            Next
            If Elab.Errore = 0 Then
                'Registro gli elementi restituiti alla voce
                ArRisTiVo()

                'Aggiorno anche i parametrici
                CalParTes()
            End If

            'SOLO SE SI PROVIENE DALLA FUNZIONE DI REPORT ALLORA SI DEVE TENERE CONTO DELL'AZZERAMENTO DEL VETTORE
            'DEI DPK  --- 
            If chiusura Then
                ' Closing mode always clears slots 1–80.
                For i = 1 To 80
                    KK(i) = 0
                    KD(i) = "00/00/0000"
                    KA(i) = ""
                Next
            Else
                ' Normal mode clears slots 1–900 when a repeat is pending, and 1–80 otherwise.
                For i = 1 To IIf(Ripeti = True, 900, 80)
                    KK(i) = 0
                    KD(i) = "00/00/0000"
                    KA(i) = ""
                Next

            End If

        Catch ex As Exception
            RegistraErrore("ElaborazioneVoce - IniRiga:" & IniRiga, "Calcolo")
        End Try

    End Sub

    ''' <summary>
    ''' Adds the current voce's RV value into parametric GenDP slots according to the sign codes in
    ''' its header row. InIr collects the INPS code plus a "+" or "-" for IRPE.
    ''' </summary>
    Private Sub CalParTes()
        Dim i As Integer
        Dim INPS As String
        Dim Irpe As String
        Dim TFRA As String

        ' These reads sit before the Try, so a failure here is handled by ElaborazioneVoce's Catch
        ' instead of the one below.
        INPS = CStr(Nz(CSC.Testata.Rows(CovoPosizione)("INPS"), "", True))
        Irpe = CStr(Nz(CSC.Testata.Rows(CovoPosizione)("IRPE"), "", True))
        TFRA = CStr(Nz(CSC.Testata.Rows(CovoPosizione)("TFRA"), "", True))


        Try
            'Sono presenti IMPONIBILI ovvero RITENUTE 
            'Aggiorno i parametrici delle ritenute
            If Not chiusura Then
                Select Case TiDe(Covo).TiVo
                    Case "R", "I"
                    Case Else
                        ' "5" adds half of RV. Any other code sets InIr to a single space, and
                        ' IRPE may then append one character.
                        Select Case INPS
                            Case "+"
                                GenDP(542).valore += RV(Covo)
                                Elab.InIr = INPS
                            Case "-"
                                GenDP(542).valore -= RV(Covo)
                                Elab.InIr = INPS
                            Case "5"
                                GenDP(542).valore += RV(Covo) * 0.5
                                Elab.InIr = INPS
                            Case Else
                                Elab.InIr = " "
                        End Select
                        ' Each pair of symbols targets one slot: + and - target 533, % and #
                        ' target 535, ! and $ target 537, and > and < target 539. An unlisted code
                        ' appends nothing to InIr.
                        Select Case Nz(Irpe, "", True)
                            Case "+"
                                GenDP(533).valore += RV(Covo)
                                Elab.InIr = Elab.InIr & "+"
                            Case "-"
                                GenDP(533).valore -= RV(Covo)
                                Elab.InIr = Elab.InIr & "-"
                            Case "%"
                                GenDP(535).valore += RV(Covo)
                                Elab.InIr = Elab.InIr & "+"
                            Case "#"
                                GenDP(535).valore -= RV(Covo)
                                Elab.InIr = Elab.InIr & "-"
                            Case "!"
                                GenDP(537).valore += RV(Covo)
                                Elab.InIr = Elab.InIr & "+"
                            Case "$"
                                GenDP(537).valore -= RV(Covo)
                                Elab.InIr = Elab.InIr & "-"
                            Case ">"
                                GenDP(539).valore += RV(Covo)
                                Elab.InIr = Elab.InIr & "+"
                            Case "<"
                                GenDP(539).valore -= RV(Covo)
                                Elab.InIr = Elab.InIr & "-"
                        End Select
                        Select Case TFRA
                            Case "+"
                                GenDP(469).valore += RV(Covo)
                            Case "-"
                                GenDP(469).valore -= RV(Covo)
                        End Select
                        ' The combined slots 567–569 change only for matching sign pairs. For
                        ' example, INPS "5", IRPE "%" and RV 100 give 542 +50, 535 +100, 567 +50
                        ' and InIr "5+", while INPS "-" with IRPE "%" leaves 567 unchanged.
                        If INPS = "+" And Irpe = "%" Then
                            GenDP(567).valore += RV(Covo)
                        End If
                        If INPS = "-" And Irpe = "#" Then
                            GenDP(567).valore -= RV(Covo)
                        End If
                        If INPS = "5" And Irpe = "%" Then
                            GenDP(567).valore += RV(Covo) * 0.5
                        End If

                        If INPS = "+" And Irpe = "!" Then
                            GenDP(568).valore += RV(Covo)
                        End If
                        If INPS = "-" And Irpe = "$" Then
                            GenDP(568).valore -= RV(Covo)
                        End If
                        If INPS = "5" And Irpe = "!" Then
                            GenDP(568).valore += RV(Covo) * 0.5
                        End If

                        If INPS = "+" And Irpe = ">" Then
                            GenDP(569).valore += RV(Covo)
                        End If
                        If INPS = "-" And Irpe = "<" Then
                            GenDP(569).valore -= RV(Covo)
                        End If
                        If INPS = "5" And Irpe = ">" Then
                            GenDP(569).valore += RV(Covo) * 0.5
                        End If
                        'Solo alla vetta di gerarchia 
                        If TiDe(Covo).TiVo = "C" Then
                            GenDP(562).valore += st(Covo, 4)
                        End If
                        If TiDe(Covo).TiVo = "T" Then
                            GenDP(563).valore += st(Covo, 4)
                        End If
                End Select
            End If
            'Aggiorno i valori parametrici delle totalizzazioni
            For i = 201 To 210
                ' Columns D201 to D210 map to GenDP(1201) to GenDP(1210). A value other than "+"
                ' or "-" leaves the slot unchanged.
                Select Case CSC.Testata.Rows(CovoPosizione)("D" & Format(i, ""))
                    Case "+"
                        GenDP(1000 + i).valore += RV(Covo)
                    Case "-"
                        GenDP(1000 + i).valore -= RV(Covo)
                End Select
            Next
            Dim TP As String
            TP = CSC.Testata.Rows(CovoPosizione)("Totalizzatori")
            For i = 1 To 10
                ' Character positions 1–10 of Totalizzatori map to GenDP(3401) to GenDP(3410). The
                ' string needs at least ten characters, because a shorter one makes Substring
                ' throw into the Catch, leaving the remaining positions unapplied.
                Select Case TP.Substring(i - 1, 1)
                    Case "+"
                        GenDP(3400 + i).valore += RV(Covo)
                    Case "-"
                        GenDP(3400 + i).valore -= RV(Covo)
                End Select
            Next
        Catch ex As Exception
            RegistraErrore("CalParTes", "Calcolo")
        End Try
    End Sub

End Module
