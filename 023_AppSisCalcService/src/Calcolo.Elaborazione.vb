' Runs the calculation for a list of payers (Erogante) and, for each payer, its list of recipients
' (Percip), then saves the results. f_Elabora sizes the module's shared arrays and checks that a
' rate version exists. For each payer it loads the calculation header and rows into SCRighe, then
' runs EseguiElaborazione and MemorizzazioneElab for each recipient. The module-level fields carry
' state between these steps and the other procedures, so f_Elabora must size them before anything
' reads them. VerificaTestataElab decides whether one item (Covo) applies to the current recipient
' and, if so, copies its rows into SC.
Imports RenvoLin
Imports APWUtility

Partial Module Calcolo

    'Dati per l'elaborazione
    Private VisElab As T_Vis
    'Variabili
    Private Precisio As Integer
    ''' <summary>
    ''' Reset to 0 for each recipient; when nonzero after processing it overrides Elab.Errore in the
    ''' monitor code, and f_Elabora returns it when a payer's state check fails.
    ''' </summary>
    Private ErroreGlob As Integer
    ''' <summary>
    ''' Reset to False once per payer; when True after EseguiElaborazione, the recipient loop runs
    ''' the same recipient again instead of saving.
    ''' </summary>
    Private Ripeti As Boolean
    ''' <summary>
    ''' Row index into CSC.Testata that VerificaTestataElab uses to find the current item's Covo,
    ''' Qual and Inib values.
    ''' </summary>
    Private CovoPosizione As Integer
    ''' <summary>
    ''' Set per payer by DeterminaVersioneAliquote and written back to column s57 of the payer
    ''' record after its recipients are processed.
    ''' </summary>
    Private VersioneAliquote As String
    'Variabili per Testata
    Private st(,) As Decimal
    Private st5() As String
    Private TiDe() As T_Voce
    'DataTables
    Private AE As clsAnagraficaEroganti
    Private cTC As clsTabellaCategoria
    ''' <summary>
    ''' One slot per Covo value from the header, each holding DeVo, a row array indexed by Nuri and
    ''' nRighe, the count of rows actually loaded.
    ''' </summary>
    Private SCRighe() As T_SCRighe
    ''' <summary>
    ''' Created per payer; its Delete clears earlier results for each recipient before that
    ''' recipient is recalculated.
    ''' </summary>
    Private Ris As clsRisultatiElaborazioni
    'Variabili passate ad altre procedure
    Private cSCR As clsSistemaCalcolo
    ''' <summary>
    ''' Elab.Errore holds the current recipient's error code; 0 means the results can be saved.
    ''' </summary>
    Private Elab As T_Elab
    Private chiusura As Boolean

    ''' <summary>
    ''' Returns 2000 on success, 56 or 52 when the rate version is missing or empty, 999 on any
    ''' exception, or ErroreGlob from the last payer whose state check failed.
    ''' </summary>
    Public Function f_Elabora() As Integer
        Dim Errore As Integer
        Dim ret As Integer
        Dim ElencoErogP As String
        Dim ElencoPerc As String
        Dim i As Integer

        Try

            AM = New clsAusiliariaMese()

            ' Must run before the ReDim statements below, because it sets MaxVoci, which sizes
            ' them.
            Call numeroMaxVoci(sc_SisCalc.g_chiamata.p_Archivio)


            ' Sized MaxVoci + 1 so that item numbers from 1 up to MaxVoci + 1 can be used directly
            ' as indexes.
            ReDim st(MaxVoci + 1, 5)
            ReDim st5(MaxVoci + 1)
            ReDim TiDe(MaxVoci + 1)
            ReDim RV(MaxVoci + 1)
            ReDim VM(MaxVoci + 1)
            'Effettuo la cancellazione dei messaggi relativi all'utente che ha richiesto la query
            EseguiSQL("DELETE FROM W_MSGElaborazione " _
                          & "WHERE IDUtente = " & g_chiamata.p_IDUtente _
                          & " AND CodiceSessione = '" & sc_SisCalc.g_chiamata.p_CodiceSessione.ToString.Replace("'", "''") & "'", GlobGen.CreateCommand, False)

            'Aggiorna le variabili che identificano la query da elaborare
            ElencoErogP = g_chiamata.p_ElencoErog


            ElencoPerc = g_chiamata.p_ElencoPerc
            IDUtente = g_chiamata.p_IDUtente
            Archivio = g_chiamata.p_Archivio

            cElab = New clsElaborazione(GlobConnStringGen, IDUtente)
            Dim OLista As New List(Of TErogPerc)
            Dim cAe As New clsComuni
            ' Both checks return before any payer is touched: Nothing gives error 56, an empty
            ' string gives error 52.
            MaxVersioneAliquote = cAe.getMaxVersioneAliquote
            CSC = Nothing : cSCR = Nothing
            If IsNothing(MaxVersioneAliquote) Then
                cElab.VerificaErrore(0, 56, "", "", 0, 0, "", "", "")
                Return 56
            ElseIf MaxVersioneAliquote = "" Then
                cElab.VerificaErrore(0, 52, "", "", 0, 0, "", "", "")
                Return 52
            Else
                Dim TXX As New TErogPerc
                TXX.ListaPercipienti = New List(Of Integer)
                OLista = SplittaErogPerc(chiusura)
                Call ComponiMonitor(g_chiamata, OLista)
                ' 1000 marks "no payer failed yet"; it becomes 2000 at the end unless a failed
                ' payer state check overwrites it.
                ret = 1000
                For Each EP As TErogPerc In OLista
                    Erogante = EP.Erogante
                    AE = New clsAnagraficaEroganti(Erogante, 0, "", "")
                    Dim CategErog As String = CStr(If(AE.dataTable.Rows.Count > 0, Nz(AE.dataTable.Rows(0)("s57"), "", True), ""))



                    With VisElab
                        ' Provisional label with only the formatted code, used by error 40 when
                        ' the payer record is not found.
                        .Erogante = Format(Erogante, FormatErog)
                    End With

                    If AE.dataTable.Rows.Count > 0 Then

                        'Leggere l'unico dato necessario: numero decimali
                        If Nz(AE.estrai("s30", Erogante, ""), "", True) <> "" Then
                            ' Decimal places come from s30; a blank value falls back to 2.
                            Precisio = CInt(Nz(AE.estrai("s30", Erogante, ""), 2, True))
                        Else
                            Precisio = 2
                        End If
                        VersioneAliquote = DeterminaVersioneAliquote()

                        Ripeti = False
                        If VerificaStatoErogante(Erogante) Then
                            With VisElab

                                ' Once the state check passes, the label gains the name from rags
                                ' for later error reports.
                                .Erogante = Format(Erogante, FormatErog) & " - " & AE.estrai("rags", Erogante, "")
                                .Voce = ""
                            End With
                            Ris = New clsRisultatiElaborazioni(Erogante, 0, "")

                            CSC = New clsSistemaCalcolo
                            '********** recupero i dati da elaborare *******************************************
                            CSC.InitTestata_elab(Erogante, 0)
                            ' A payer with no header rows gets error 33 and no recipient is
                            ' processed.
                            If CSC.Testata.Rows.Count > 0 Then

                                cSCR = New clsSistemaCalcolo
                                If cSCR.initRigaReadable_elab(Erogante, 0) Then

                                    ' Indexes 0 to MaxVoci - 1, so every Covo in the header must
                                    ' be below MaxVoci.
                                    ReDim SCRighe(MaxVoci - 1)
                                    For i = 0 To CSC.Testata.Rows.Count - 1
                                        ' Each item's row array is sized from its header MaxRighe,
                                        ' so Nuri values in the rows table must not exceed it.
                                        ReDim SCRighe(CSC.Testata.Rows(i)("Covo")).righe(CSC.Testata.Rows(i)("MaxRighe"))
                                        SCRighe(CSC.Testata.Rows(i)("Covo")).DeVo = Nz(CSC.Testata.Rows(i)("Devo"), "", True)

                                    Next i
                                    ' Covo and Nuri are read into strings and converted implicitly
                                    ' when used as indexes, so they must hold integer text.
                                    Dim c As String
                                    Dim j As String
                                    For i = 0 To cSCR.Righe.Rows.Count - 1
                                        c = cSCR.Righe.Rows(i)("Covo")
                                        j = cSCR.Righe.Rows(i)("Nuri")
                                        SCRighe(c).righe(j).Depa = Trim(Nz(cSCR.Righe.Rows(i)("Depa"), "", True))
                                        SCRighe(c).righe(j).Dein = Trim(Nz(cSCR.Righe.Rows(i)("Dein"), "", True))
                                        SCRighe(c).righe(j).Opp1 = Trim(Nz(cSCR.Righe.Rows(i)("Opp1"), "", True))
                                        SCRighe(c).righe(j).Opi1 = Trim(Nz(cSCR.Righe.Rows(i)("Opi1"), "", True))
                                        SCRighe(c).righe(j).Oper = Trim(Nz(cSCR.Righe.Rows(i)("Oper"), "", True))
                                        ' Operation "Z" replaces whatever Depa and Dein were read
                                        ' with "AZ" and "0".
                                        Select Case SCRighe(c).righe(j).Oper
                                            Case "Z"
                                                SCRighe(c).righe(j).Depa = "AZ"
                                                SCRighe(c).righe(j).Dein = "0"
                                        End Select

                                        SCRighe(c).righe(j).Opp2 = Trim(Nz(cSCR.Righe.Rows(i)("Opp2"), "", True))
                                        SCRighe(c).righe(j).Opi2 = Trim(Nz(cSCR.Righe.Rows(i)("Opi2"), "", True))
                                        SCRighe(c).righe(j).Istr = Trim(Nz(cSCR.Righe.Rows(i)("Istr"), "", True))
                                        SCRighe(c).nRighe += 1
                                    Next

                                    ' After this point the rows exist only in SCRighe, which every
                                    ' recipient of this payer reuses.
                                    cSCR.Righe.Clear()
                                    For I1 As Integer = 0 To EP.ListaPercipienti.Count - 1
                                        'elaborazione dei minimali      
                                        'codice percipiente
                                        Errore = 0
                                        ErroreGlob = 0
                                        Percip = EP.ListaPercipienti(I1)

                                        ' Results for this payer and recipient are deleted first,
                                        ' so a recipient that fails keeps no stale results.
                                        Ris.Delete(Erogante, Percip)
                                        Call AggiornaMonitor(g_chiamata, Erogante, Percip, 1000, "", 0)


                                        If VerificaStatoPercipiente() Then
                                            Elab.Errore = 0
                                            Call EseguiElaborazione()

                                            If Not Ripeti Then
                                                If Elab.Errore = 0 Then

                                                    Call MemorizzazioneElab(Erogante)

                                                Else
                                                    'Effettuata verifica errore dagli organi esterni al sistema
                                                    cElab.VerificaErrore(Erogante, Elab.Errore, VisElab.Erogante, VisElab.Percipiente, Covo, Rivo, SCNota, Caption, SCRighe(Covo).DeVo)

                                                End If
                                            Else
                                                ' Stepping the counter back makes Next revisit the
                                                ' same recipient, so processing repeats until Ripeti
                                                ' is False.
                                                I1 -= 1
                                            End If
                                        End If
                                        ' ErroreGlob wins over Elab.Errore: with ErroreGlob 0 and
                                        ' Elab.Errore 22 the monitor gets 22, and with both 0 it
                                        ' gets 2000.
                                        If ErroreGlob <> 0 Then Errore = ErroreGlob Else If Elab.Errore <> 0 Then Errore = Elab.Errore
                                        Call AggiornaMonitor(g_chiamata, Erogante, Percip, CInt(IIf(Errore = 0, 2000, Errore)), "", 0)
                                    Next I1
                                Else
                                    ' The If guards against SCRighe not having been allocated yet,
                                    ' which happens when no earlier payer reached the row loading.
                                    cElab.VerificaErrore(Erogante, 33, VisElab.Erogante, VisElab.Percipiente, Covo, Rivo, SCNota, Caption, If(IsNothing(SCRighe), "", SCRighe(Covo).DeVo))
                                End If
                            Else
                                cElab.VerificaErrore(Erogante, 33, VisElab.Erogante, VisElab.Percipiente, Covo, Rivo, SCNota, Caption, If(IsNothing(SCRighe), "", SCRighe(Covo).DeVo))

                            End If
                            ' Logged for every payer that passed the state check, including those
                            ' that ended with error 33.
                            Call RegistraEvento(24, Erogante, -1, "", "Mensilità elaborata: " & AM.GetVal(1) & ControlChars.CrLf & IIf(cElab.EscludiControlloDittaBase, "Esclusione manuale dal controllo dupliche automatiche", "") & ControlChars.CrLf & "Codici percipienti elaborati: " & ElencoPerEroV(ElencoPerc, 5), False, Nothing)
                            ' dispose object
                            CSC = Nothing : Ris = Nothing
                            'Scrive nella TabellaEroganti la versione delle aliquote con cui è stato effettuato il conguaglio
                            AE.aggiorna("s57", Erogante, VersioneAliquote)
                        Else
                            ' A failed payer state check is the only place in the loop that
                            ' changes ret, so a later failure replaces an earlier one.
                            ret = ErroreGlob

                        End If
                        cTC = Nothing
                    Else
                        'la voce non è corretta
                        cElab.VerificaErrore(Erogante, 40, VisElab.Erogante, "", 0, 0, "", "", "")
                    End If
                    AE = Nothing
                Next
            End If
            ' Only the untouched 1000 becomes 2000; a code taken from ErroreGlob is returned as it
            ' is.
            If ret = 1000 Then ret = 2000
        Catch ex As Exception
            ' Any exception ends the loop, so payers after the failing one are not processed.
            ret = 999
            Call RegistraErrore("fElabora", "Calcolo")
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' Saves the current recipient's results for the given payer: item results, net pay, and the
    ''' personalised data (DP) text and numeric values.
    ''' </summary>
    Private Sub MemorizzazioneElab(ByVal Erogante As Integer)
        Dim i As Integer
        Dim ZTR As New AppEroTableAdapters.Z_TabRisultatiTableAdapter
        Dim ZTDP As New AppEroTableAdapters.Z_TestiDP_ElaTableAdapter
        Dim ZNDP As New AppEroTableAdapters.Z_NumDP_ElaTableAdapter()
        ' All three adapters write through scGlobEro rather than their own configured connection.
        ZTR.Connection.ConnectionString = scGlobEro
        ZTDP.Connection.ConnectionString = scGlobEro
        ZNDP.Connection.ConnectionString = scGlobEro

        Try
            'imposto gli stipendi nette  nella colonna righe con lo stesso nome
            Dim StN As Decimal
            'Salva i risultati dell'elaborazione
            For i = 1 To MaxVoceElaborazione

                ' Items whose RV is zero are not stored; only items 1 to MaxVoceElaborazione are
                ' checked.
                If CBool(RV(i)) Then

                    ZTR.InsertAll(Erogante, Percip, i, TiDe(i).TiVo, TiDe(i).DeVo, RV(i), TiDe(i).InIr, st(i, 1), st(i, 2), _
                                                                     st(i, 3), st(i, 4), st(i, 5), TiDe(i).stCE, TiDe(i).stBo, st5(i))
                End If

            Next

            'imposto lo stipendio netto se negativo

            StN = GenDP(562).valore - GenDP(563).valore
            ' Net pay is DP 562 minus DP 563; for example 1000 - 1200 = -200, which is copied into
            ' DP 480. Positive values leave DP 480 unchanged.
            If StN < 0 Then
                GenDP(480).valore = StN
            End If
            'memorizzo lo stipendio netto sulle righe con lo stesso nome
            ZTR.InsertParziale(Erogante, Percip, MaxVoci + 1, "X", "STIPENDIO NETTO", StN)

            'Salva le Routine del percipiente
            ZTDP.DeleteErogPerc(Erogante, Percip)

            ' Both DP tables are cleared for this pair before reinserting, so saving replaces the
            ' earlier values rather than adding to them.
            ZNDP.DeleteErogPerc(Erogante, Percip)
            'salva i dati personalizzati (DP) elaborati
            For i = 101 To UBound(GenDP)
                ' Types other than C, D and N are skipped; text needs a nonblank value, and a date
                ' must be neither blank nor "00/00/0000".
                Select Case GenDP(i).Tipo
                    Case "C"
                        If Trim(GenDP(i).valore) <> "" Then
                            Call InsTestiDP(Erogante, Percip, i, GenDP(i).valore, 1)
                        End If
                    Case "D"
                        If Trim(GenDP(i).valore) <> "" And Trim(GenDP(i).valore) <> "00/00/0000" Then
                            Call InsTestiDP(Erogante, Percip, i, GenDP(i).valore, 1)
                        End If
                    Case "N"
                        If IsNumeric(GenDP(i).valore) Then
                            If GenDP(i).valore <> 0 Then
                                Call InsNumDP(Erogante, Percip, i, GenDP(i).valore, 1)
                            End If
                        Else
                            ' This is caught below and reported as error 22.
                            Throw New Exception("Valore non numerico in DP numerico DP(" & i & ")")
                        End If
                End Select
            Next
            ' aggiornamento tabella Aliquote
            EseguiSQL("EXEC de_TabRisultati 1, " & Erogante & ", " & Percip, GlobEro.CreateCommand, False) 'Aggiornamendo proiezioni e creazione tabella aliquote *************

        Catch ex As Exception
            SCNota = ex.Message
            ' Setting Elab.Errore makes f_Elabora report 22 in the monitor for this recipient.
            Elab.Errore = 22

            cElab.VerificaErrore(Erogante, 22, VisElab.Erogante, VisElab.Percipiente, Covo, Rivo, SCNota, Caption, "")

            Call RegistraErrore("MemorizzazioneElab - Erogante:" & Erogante, "Calcolo")
        End Try


    End Sub

    ''' <summary>
    ''' Sets valore to 0 in every VM entry across the array's full bounds, so the next recipient
    ''' does not start with earlier values.
    ''' </summary>
    Private Sub AzzeraArray()
        Dim i As Integer
        Try
            For i = LBound(VM) To UBound(VM)
                VM(i).valore = 0
            Next i
        Catch ex As Exception
            Call RegistraErrore("AzzeraArray", "Calcolo")

        End Try

    End Sub

    'Verifica che nell'array dei minimali non ci sia una voce inattiva
    Private Function VerificaTestataElab() As Integer
        ' Returns 0 when the item is skipped, otherwise the starting row number, after copying the
        ' item's rows into SC.
        Dim posizAZ, i As Integer
        Dim TrovatoRV As Boolean = False
        posizAZ = 1
        Try
            MaxRighe = UBound(SCRighe(CSC.Testata.Rows(CovoPosizione)("Covo")).righe)
            ' When the item's value is negative and its rows contain a Depa "RV", RV takes the
            ' absolute value and processing starts at that row. The qualification and inhibition
            ' checks below are then bypassed.
            If VM(Covo).valore < 0 Then
                'dentro la colonna righe cerco la stessa voce (RV) 
                For i = 1 To MaxRighe
                    If SCRighe(CSC.Testata.Rows(CovoPosizione)("Covo")).righe(i).Depa = "RV" Then
                        RV(Covo) = Math.Abs(VM(Covo).valore)
                        posizAZ = i
                        TrovatoRV = True

                        Exit For
                    End If
                Next
            End If
            If posizAZ = 1 And TrovatoRV = False Then
                ' Uses the first character of DP 133 as a bit position: "3" gives 2 ^ 2 = 4, and
                ' if Qual has bit 4 clear the item is skipped.
                If (CSC.Testata.Rows(CovoPosizione)("Qual") And 2 ^ (Asc(GenDP(133).valore) - Asc("1"))) = 0 Then
                    posizAZ = 0
                End If

                ' Inib bit 1 skips the item when characters 4 to 5 of AM value 2 read as a number
                ' above 12.
                If (CSC.Testata.Rows(CovoPosizione)("Inib") And 1) <> 0 And Val(Mid(AM.GetVal(2), 4, 2)) > 12 Then
                    posizAZ = 0
                End If

                ' Bit 2 skips when DP 125 is not blank; bits 4 and 8 skip when DP 128 is "C" or
                ' "R".
                If (CSC.Testata.Rows(CovoPosizione)("Inib") And 2) <> 0 And Trim(GenDP(125).valore) <> "" Then
                    posizAZ = 0
                End If

                If (CSC.Testata.Rows(CovoPosizione)("Inib") And 4) <> 0 And Trim(GenDP(128).valore) = "C" Then
                    posizAZ = 0
                End If

                If (CSC.Testata.Rows(CovoPosizione)("Inib") And 8) <> 0 And Trim(GenDP(128).valore) = "R" Then
                    posizAZ = 0
                End If

            End If
            If posizAZ > 0 Then
                ' SC gets the same upper bound as the item's row array; only rows 1 to MaxRighe
                ' are copied, so index 0 stays empty.
                ReDim SC(MaxRighe)
                For i = 1 To MaxRighe
                    With SCRighe(CSC.Testata.Rows(CovoPosizione)("Covo")).righe(i)
                        SC(i).Depa = .Depa
                        SC(i).Dein = .Dein
                        SC(i).Opp1 = .Opp1
                        SC(i).Opi1 = .Opi1
                        SC(i).Oper = .Oper
                        SC(i).Opp2 = .Opp2
                        SC(i).Opi2 = .Opi2
                        SC(i).Istr = .Istr
                    End With
                Next
            End If
        Catch ex As Exception
            ' Any failure returns 0, so the item is treated as skipped.
            posizAZ = 0
            Call RegistraErrore("VerificaTestataElab", "Calcolo")
        End Try
        Return posizAZ
    End Function

    ''' <summary>
    ''' Takes both limits from MaxVociSCNew and MaxVoceElabNew; DataBase only appears in the error
    ''' text.
    ''' </summary>
    Private Sub numeroMaxVoci(ByVal DataBase As String)
        Try
            MaxVoci = MaxVociSCNew
            MaxVoceElaborazione = MaxVoceElabNew
        Catch ex As Exception
            Call RegistraErrore("numeroMaxVoci" & " - DataBase:" & DataBase, "Calcolo")
        End Try

    End Sub

End Module
