' Checks that a payee can be processed for an issuer and, if so, loads the payee's registry data,
' addresses, general parameters, tax brackets and category values into the module's shared arrays,
' then clears the working arrays for the coming calculation. VerificaStatoPercipiente runs in one
' of two modes chosen by the shared flag chiusura, which changes which fields are read, which
' table columns are loaded and which array ranges are reset. Each check writes a numeric code to
' ErroreVSP, and later checks run only while it is still 0. A nonzero code is reported through
' cElab.VerificaErrore and stored in ErroreGlob as 200 plus the code. VerificaCongruitaCF
' separately compares a payee's current fiscal code with the one stored for a given month in the
' historical database.
Imports System.Data.SqlClient
Imports AppSisCalc_Local_ws
Imports APWUtility
Imports RenvoLin

Partial Module Calcolo

    ''' <summary>
    ''' Returns True when the payee's data is loaded and every check passes. Returns False without
    ''' setting ErroreGlob when no registry row exists for Erogante and Percip, and False with
    ''' ErroreGlob set on a failed check or an exception.
    ''' </summary>
    Private Function VerificaStatoPercipiente() As Boolean
        Dim AnagraficaDP As New clsAnagraficaPercipienti
        Dim rsCF As SqlDataReader = Nothing
        Dim n As Integer
        Dim CodTassExtCorrente As Integer
        Dim ErroreVSP As Integer = 0
        Dim verificaIndirizzo As sc_SisCalc.T_Indirizzo

        Dim RitornoVSP As Boolean

        Try
            Dim c As Integer
            RitornoVSP = True
            ' In closure mode AzzeraArray is not called, so whatever it would reset is kept from
            ' earlier steps.
            If Not chiusura Then
                AzzeraArray()
            End If
            AnagraficaDP.Init(Erogante, Percip, 0, "", 0)
            ' The registry query can return no row; every later read of Rows(0) sits inside this
            ' count check.
            If AnagraficaDP.AnagraficaDP.Rows.Count > 0 Then
                VisElab.Percipiente = Format(Percip, Costanti_VarGlob.FormatPerc) & " - " & Trim(Nz(AnagraficaDP.AnagraficaDP.Rows(0).Item("CoNo"), "", True))
            End If
            If AnagraficaDP.AnagraficaDP.Rows.Count > 0 Then
                If chiusura Then
                    perc.Cod = Percip

                End If
                ' An empty Cogd skips all loading and goes to the error branch below, with code 10
                ' in closure mode and 21 otherwise.
                If Nz(AnagraficaDP.AnagraficaDP.Rows(0).Item("Cogd"), "", True) <> "" Then
                    With perc
                        .CoNo = Trim(Nz(AnagraficaDP.AnagraficaDP.Rows(0).Item("CoNo"), "", True))
                        ' Address kinds 1, 2 and 5 are read in turn into the same variable, so
                        ' each block must copy its fields into perc before the next call
                        ' overwrites it.
                        verificaIndirizzo = EstraiIndirizzo(Erogante, Percip, 1, CDate("00:00"))
                        .Coco = Trim(verificaIndirizzo.Coco)
                        .Comune = Trim(verificaIndirizzo.Comune)
                        .Prov = Trim(verificaIndirizzo.Prov)
                        .CocoBL = verificaIndirizzo.Blocco
                        verificaIndirizzo = EstraiIndirizzo(Erogante, Percip, 2, CDate("00:00"))
                        .Coco31 = Trim(verificaIndirizzo.Coco)
                        .Comune31 = Trim(verificaIndirizzo.Comune)
                        .Prov31 = Trim(verificaIndirizzo.Prov)
                        .Coco31BL = verificaIndirizzo.Blocco
                        verificaIndirizzo = EstraiIndirizzo(Erogante, Percip, 5, CDate("00:00"))
                        .ComuneAS = Trim(verificaIndirizzo.Comune)
                        .ProvAS = Trim(verificaIndirizzo.Prov)
                        .CocoAS = Trim(verificaIndirizzo.Coco)
                        .Cod = AnagraficaDP.AnagraficaDP.Rows(0).Item("CodDipendente")
                    End With
                    If chiusura Then
                        PercipienteCorrente = Format(Percip, Costanti_VarGlob.FormatPerc) & " - " & Nz(perc.CoNo, "", True)
                        CaricaDPGen(Erogante, DatiPercipienteResponse.Chiusura, GenDP, Percip)
                    Else
                        CaricaDPGen(Erogante, DatiPercipienteResponse.NoChiusura, GenDP, Percip)
                    End If
                    ' When GenDP(128) is "N" the payee is rejected with code 11, and the value of
                    ' GenDP(268) is later passed as the note of that error.
                    If GenDP(128).valore = "N" Then
                        'non devolvo la classe a rimborso
                        ErroreVSP = 11
                    End If

                    If ErroreVSP = 0 Then
                        ' A table number of 0 in GenDP(900) falls back to table 1.
                        If GenDP(900).valore = 0 Then
                            c = 1
                        Else
                            c = CInt(GenDP(900).valore)
                        End If
                        If chiusura Then
                            ' Both modes fill TI rows indexed by nuri but put different columns in
                            ' slots 1 to 5: closure stores the key fields and SCAn/SCMe, the other
                            ' mode stores scan, scme, iman, imme and perc, so code reading TI must
                            ' match the mode. An empty result gives code 8.
                            EseguiSQLRS("SELECT * FROM z_TabIRPEF WHERE CodErogante = " & Erogante & " AND NuTa = " & c & " ORDER BY Nuri", rsCF, GlobEro.CreateCommand)
                            With rsCF
                                If .HasRows Then
                                    Do While .Read
                                        TI(.Item("nuri"), 1) = CDec(Nz(.Item("CodErogante"), 0, True))
                                        TI(.Item("nuri"), 2) = CDec(Nz(.Item("NuTa"), 0, True))
                                        TI(.Item("nuri"), 3) = CDec(Nz(.Item("nuri"), 0, True))
                                        TI(.Item("nuri"), 4) = CDec(Nz(.Item("SCAn"), 0, True))
                                        TI(.Item("nuri"), 5) = CDec(Nz(.Item("SCMe"), 0, True))
                                    Loop
                                Else
                                    ErroreVSP = 8
                                End If
                                .Close()
                            End With
                        Else
                            EseguiSQLRS("SELECT * FROM z_TabIRPEF WHERE CodErogante = " & Erogante & " AND NuTa = " & c, rsCF, GlobEro.CreateCommand)
                            With rsCF
                                If .HasRows Then
                                    Do While .Read
                                        TI(.Item("nuri"), 1) = CDec(Nz(.Item("scan"), 0, True))
                                        TI(.Item("nuri"), 2) = CDec(Nz(.Item("scme"), 0, True))
                                        TI(.Item("nuri"), 3) = CDec(Nz(.Item("iman"), 0, True))
                                        TI(.Item("nuri"), 4) = CDec(Nz(.Item("imme"), 0, True))
                                        TI(.Item("nuri"), 5) = CDec(Nz(.Item("perc"), 0, True)) '1=riduzione a 0
                                    Loop
                                Else
                                    ErroreVSP = 8
                                End If
                                .Close()
                            End With
                        End If

                    End If

                    ' Dates are handled as dd/mm/yyyy strings: Right(,4) is the year, Mid(,4,2)
                    ' the month and Left(,2) the day, and the comparisons are text comparisons on
                    ' those pieces.
                    If ErroreVSP = 0 Then
                        Dim Da, a, aa As String
                        Da = "" : a = "" : aa = ""
                        If IsDate(GenDP(268).valore) Then
                            Da = CStr(GenDP(268).valore)
                        Else

                            ' Without a valid GenDP(268), the date Da falls back to AM.GetVal(3).
                            Da = CStr(AM.GetVal(3))
                        End If
                        If IsDate(GenDP(266).valore) Then
                            a = CStr(GenDP(266).valore)
                        Else
                            ErroreVSP = 18 'data iscrizione fondo tfr non valido
                        End If
                        If Not chiusura Then
                            aa = "31/12/2000"
                        End If
                        If ErroreVSP = 0 Then
                            ' Da must not fall in an earlier month than a; the same month is
                            ' accepted. For example, Da "10/03/2024" against a "20/03/2024" passes
                            ' here, while against "01/04/2024" it fails with code 12.
                            If Right(Da, 4) < Right(a, 4) Then
                                'data scorrettaerrore ind 12

                                ErroreVSP = 12
                            ElseIf Right(Da, 4) = Right(a, 4) And
                                    Mid(Da, 4, 2) < Mid(a, 4, 2) Then
                                'data scorrettaerrore ind 12

                                ErroreVSP = 12
                            Else
                                ' GenDP(522) is computed only when both dates pass, rounded to two
                                ' decimals; its integer part is later matched against deta and
                                ' aeta.
                                GenDP(522).valore = Math.Round(cElab.CalcData(Da, a), 2)
                            End If
                            If ErroreVSP = 0 Then
                                If IsDate(GenDP(267).valore) Then
                                    a = CStr(GenDP(267).valore)
                                Else
                                    ErroreVSP = 19 'data di cessazione fondo tfr non valido
                                End If
                            End If
                            If ErroreVSP = 0 Then
                                If Right(Da, 4) < Right(a, 4) Then
                                    ErroreVSP = 13 'data scorretta
                                ElseIf Right(Da, 4) = Right(a, 4) And
                                    Mid(Da, 4, 2) < Mid(a, 4, 2) Then
                                    ErroreVSP = 13 'data scorretta

                                Else
                                    ' Before GenDP(523) is computed, the month of Da may shift by
                                    ' one depending on how day values compare with AM.GetVal(10).
                                    ' With GenDP(268) a date, a threshold of 15, a = "10/01/2015"
                                    ' and Da = "20/06/2024", the months differ and day 10 of a is
                                    ' at most 15, so Da becomes "20/07/2024"; Da's day 20 is not
                                    ' below 15, so no step back follows.
                                    If IsDate(GenDP(268).valore) Then
                                        'data di cessazione 
                                        If Right(Da, 4) = Right(a, 4) And Mid(Da, 4, 2) = Mid(a, 4, 2) Then
                                            ' Within the same month, a Da day before the day of a
                                            ' is rejected with code 13, and a gap of at least
                                            ' AM.GetVal(10) days moves Da one month forward.
                                            If Left(Da, 2) < Left(a, 2) Then
                                                'data scorretta
                                                ErroreVSP = 13
                                            ElseIf ((Val(Left(Da, 2)) - Val(Left(a, 2))) >= AM.GetVal(10)) Then
                                                'incrementa
                                                Da = Left(Da, 3) & Format(Val(Mid(Da, 4, 2)) + 1, "00") & Right(Da, 5)
                                            End If
                                        Else
                                            'incrementa
                                            If (Val(Left(a, 2))) <= AM.GetVal(10) Then
                                                Da = Left(Da, 3) & Format(Val(Mid(Da, 4, 2)) + 1, "00") & Right(Da, 5)
                                            End If
                                            If Val(Left(Da, 2)) < AM.GetVal(10) Then
                                                Da = Left(Da, 3) & Format(Val(Mid(Da, 4, 2)) - 1, "00") & Right(Da, 5)
                                            End If
                                        End If
                                    Else
                                        If (Val(Left(a, 2))) <= AM.GetVal(10) Then
                                            'incrementa
                                            Da = Left(Da, 3) & Format(Val(Mid(Da, 4, 2)) + 1, "00") & Right(Da, 5)
                                        End If
                                    End If
                                    ' GenDP(523) and GenDP(602) are computed only outside closure
                                    ' mode; in closure mode GenDP(523) is not recomputed here, yet
                                    ' it still feeds the category match below.
                                    If Not chiusura AndAlso ErroreVSP = 0 Then

                                        GenDP(523).valore = Math.Round(cElab.CalcData(Da, a), 2)
                                        ' aa starts at "31/12/2000", and its month is advanced
                                        ' when the day of a is 15 or less.
                                        If Val(Left(a, 2)) <= 15 Then
                                            aa = Left(aa, 3) & Format(Val(Mid(aa, 4, 2)) + 1, "00") & Right(aa, 5)
                                        End If
                                        ' AM.GetVal(3) is turned into a yyyymm number, so
                                        ' "30/06/2012" gives 201206 and takes the first branch; a
                                        ' month before 201204 leaves GenDP(602) as loaded.
                                        Dim annomese As Integer = Right(AM.GetVal(3), 4) & Mid(AM.GetVal(3), 4, 2)
                                        If annomese > 201204 Then
                                            GenDP(602).valore = Math.Round(cElab.CalcData(aa, a), 2, MidpointRounding.AwayFromZero)
                                        ElseIf annomese = 201204 Then
                                            GenDP(602).valore = Math.Round(cElab.CalcData("31/12/2000", a), 2, MidpointRounding.AwayFromZero)
                                        End If

                                    End If
                                End If
                            End If
                        End If

                        If ErroreVSP = 0 Then
                            Dim cTCDati = cTC.TCDati_p
                            ' The code is preset to 14 and cleared only when a category row
                            ' matches, so an empty or unmatched TCDati leaves the error in place.
                            ErroreVSP = 14 ' categoria non trovata
                            If chiusura Then
                                ' Takes the first row whose Qudi and Lidi equal GenDP(133) and
                                ' GenDP(134) and whose deta–aeta and danz–aanz ranges contain the
                                ' integer parts of GenDP(522) and GenDP(523). Setting the loop
                                ' variable to Rows.Count makes the For loop end after that match.
                                For CodTassExtCorrente = 0 To cTCDati.Rows.Count - 1
                                    If (cTCDati.Rows(CodTassExtCorrente).Item("Qudi") = GenDP(133).valore And
                                        cTCDati.Rows(CodTassExtCorrente).Item("Lidi") = GenDP(134).valore) And
                                        (cTCDati.Rows(CodTassExtCorrente).Item("deta") <= Int(GenDP(522).valore) And
                                        cTCDati.Rows(CodTassExtCorrente).Item("aeta") >= Int(GenDP(522).valore)) And
                                        (cTCDati.Rows(CodTassExtCorrente).Item("danz") <= Int(GenDP(523).valore) And
                                        cTCDati.Rows(CodTassExtCorrente).Item("aanz") >= Int(GenDP(523).valore)) Then
                                        ErroreVSP = 0
                                        For c = 1 To 40
                                            ' In closure mode the 40 values are read by zero-based
                                            ' column positions 6 to 45, so the column order of
                                            ' TCDati matters here, unlike the named IM01 to IM40
                                            ' read below.
                                            TC(c) = Nz(cTCDati.Rows(CodTassExtCorrente).Item(c + 5), 0, True)
                                        Next
                                        CodTassExtCorrente = cTCDati.Rows.Count
                                    End If
                                Next
                            Else
                                For CodTassExtCorrente = 0 To cTCDati.Rows.Count - 1
                                    If (cTCDati.Rows(CodTassExtCorrente).Item("Qudi") = GenDP(133).valore And
                                        cTCDati.Rows(CodTassExtCorrente).Item("Lidi") = GenDP(134).valore) And
                                        (cTCDati.Rows(CodTassExtCorrente).Item("deta") <= Int(GenDP(522).valore) And
                                        cTCDati.Rows(CodTassExtCorrente).Item("aeta") >= Int(GenDP(522).valore)) And
                                        (cTCDati.Rows(CodTassExtCorrente).Item("danz") <= Int(GenDP(523).valore) And
                                        cTCDati.Rows(CodTassExtCorrente).Item("aanz") >= Int(GenDP(523).valore)) Then
                                        ErroreVSP = 0
                                        For c = 1 To 40
                                            TC(c) = Nz(cTCDati.Rows(CodTassExtCorrente).Item("IM" & Format(c, "00")), 0, True)
                                        Next
                                        CodTassExtCorrente = cTCDati.Rows.Count
                                    End If

                                Next
                            End If

                        End If
                    End If
                    If ErroreVSP = 0 Then
                        CaricaVM(Erogante, VM, Percip)
                    End If

                    If ErroreVSP = 0 Then
                        If chiusura Then
                            ' The two modes clear different parts of RV: closure clears 8701 to
                            ' MaxVoci, and the other mode clears 1 to 8700 along with st and st5.
                            For c = 1 To UBound(KK) ' gestione chiusura
                                KD(c) = "00/00/0000"
                                KK(c) = 0
                                KA(c) = ""
                            Next
                            For c = 8701 To MaxVoci
                                RV(c) = 0
                            Next c
                        Else
                            ' When Ripeti is set, only the entries up to scKKDAripeti are cleared,
                            ' so the remaining KK, KD and KA values carry into the repeated run.
                            If Not Ripeti Then
                                For c = LBound(KK) To UBound(KK)
                                    KD(c) = "00/00/0000"
                                    KK(c) = 0
                                    KA(c) = ""
                                Next c
                            Else 'Ripeti esecuzione senza azzerare KK che contiene gli input utente e tratta anche le sommatorie triennali
                                For c = LBound(KK) To scKKDAripeti
                                    KD(c) = "00/00/0000"
                                    KK(c) = 0
                                    KA(c) = ""
                                Next c
                            End If
                            For c = 1 To 8700
                                RV(c) = 0
                                For n = 1 To 5
                                    st(c, n) = 0
                                Next
                                st5(c) = ""
                            Next c
                        End If
                    End If

                Else

                    If chiusura Then
                        ErroreVSP = 10
                        PercipienteCorrente = Format(Percip, Costanti_VarGlob.FormatPerc) & " - "
                    Else
                        ErroreVSP = 21
                    End If
                    perc.CoNo = ""
                    ' Rows(0) is still present here because this branch lies inside the row count
                    ' check.
                    perc.Cod = AnagraficaDP.AnagraficaDP.Rows(0).Item("CodDipendente")

                End If
            Else
                RitornoVSP = False

            End If
            ' Both modes report the same code and note, and only the labels differ: closure mode
            ' uses EroganteCorrente and PercipienteCorrente, the other mode uses VisElab.
            If ErroreVSP <> 0 Then
                Dim Nota As String = String.Empty
                If ErroreVSP = 11 Then
                    Nota = GenDP(268).valore
                End If
                If chiusura Then
                    cElab.VerificaErrore(Erogante, ErroreVSP, EroganteCorrente, PercipienteCorrente, Covo, Rivo, SCNota, Caption, Nota)
                Else
                    cElab.VerificaErrore(Erogante, ErroreVSP, VisElab.Erogante, VisElab.Percipiente, Covo, Rivo, SCNota, Caption, Nota)
                End If
                ' For example, code 14 becomes ErroreGlob 214.
                ErroreGlob = 200 + ErroreVSP
                RitornoVSP = False
            End If
            AnagraficaDP = Nothing
            ' Ripeti is cleared after each normal run, so it affects one call only; the exception
            ' path leaves it set.
            Ripeti = False
        Catch ex As Exception
            ' An exception records 200 plus the code reached so far, which is 200 when no check
            ' had failed yet.
            ErroreGlob = 200 + ErroreVSP
            RitornoVSP = False
            RegistraErrore("VerificaStatoPercipiente", "Calcolo")
        End Try
        Return RitornoVSP
    End Function
    ''' <summary>
    ''' Returns True only when a historical row exists for AnnoMese and its fiscal code, with null
    ''' read as empty, equals the current one. Any exception is logged and False is returned.
    ''' </summary>
    Private Function VerificaCongruitaCF(CodErogante As Long, CodDipendente As Long, AnnoMese As String) As Boolean
        Dim ris = Nothing
        Dim rsCF As SqlDataReader = Nothing
        Dim Cofi As String = ""
        Try
            ris = False
            EseguiSQLRS("SELECT Cofi FROM z_AnaDP WHERE CodErogante = " & CodErogante & " AND CodDipendente = " & CodDipendente, rsCF, GlobEro.CreateCommand)
            If rsCF.Read Then
                ' When the current registry has no row, Cofi stays empty, so a historical row with
                ' an empty or null Cofi still counts as a match.
                Cofi = Nz(rsCF("Cofi"), "", True)
            End If
            rsCF.Close()
            ' Single quotes in AnnoMese are doubled so the value stays inside its string literal.
            EseguiSQLRS("SELECT Cofi FROM APWSTORICO..z_AnaDP WHERE AnnoMese ='" & Replace(AnnoMese, "'", "''") & "' AND CodErogante=" & CodErogante & " AND CodDipendente = " & CodDipendente, rsCF, GlobEro.CreateCommand)
            If rsCF.Read Then
                If Nz(rsCF("Cofi"), "", True) = Cofi Then
                    ris = True
                End If
            End If
            rsCF.Close()
        Catch ex As Exception
            RegistraErrore("VerificaCongruitaCF - CodErogante:" & CodErogante & " - CodDipendente:" & CodDipendente & " - AnnoMese:" & AnnoMese, "Calcolo")
        End Try
        Return ris
    End Function
End Module
