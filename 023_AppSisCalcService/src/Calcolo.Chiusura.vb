' Runs the monthly closing calculation for a list of eroganti and their percipienti, and builds a
' temporary report of the percipienti's processing state. f_Chiusura drives the work: for each
' erogante it checks the rate version and the erogante's state, calls the UP_CopiaNonElaborato
' procedure, then calculates and stores each percipiente. If the erogante ends with no error,
' ChiusuraMensile checks the lock with TestBloccoErogante and runs UP_Chiusura_Mensile. The
' helpers share module-level state set by the loops: Erogante, Percip, EroganteCorrente,
' Elab.Errore, cElab and CSC. Because of this, they must run inside the matching loop iteration.
Imports System.Data.SqlClient
Imports QUARETROUtility

Partial Module Calcolo

    ''' <summary>
    ''' Returns 2000 when Elab.Errore is 0 after processing, otherwise that error code. It returns 0
    ''' if an exception is caught, because Risultato keeps its initial value.
    ''' </summary>
    Private Function f_Chiusura() As Integer
        Dim SezContTAN As String = ""
        Dim Risultato As Integer = 0

        Try

            sc_SisCalc.AM = New clsAusiliariaMese

            CSC = New clsSistemaCalcolo


            Call numeroMaxVoci(sc_SisCalc.g_chiamata.p_Archivio)


            ' The per-item arrays are sized from MaxVoci, which numeroMaxVoci has just set for the
            ' archive, so this must follow that call.
            ReDim TiDe(sc_SisCalc.MaxVoci + 1)
            ReDim RV(sc_SisCalc.MaxVoci + 1)
            ReDim VM(sc_SisCalc.MaxVoci + 1)

            Dim cC As New clsComuni

            MaxVersioneAliquote = cC.getMaxVersioneAliquote()
            cElab = New clsElaborazione(GlobConnStringGen, g_chiamata.p_IDUtente)
            Dim ElencoErogDaElab As String = g_chiamata.p_ElencoErog
            Dim ElencoPercDaElab As String = g_chiamata.p_ElencoPerc
            sc_SisCalc.IDUtente = g_chiamata.p_IDUtente
            sc_SisCalc.Archivio = g_chiamata.p_Archivio
            cElab = New clsElaborazione(GlobConnStringGen, sc_SisCalc.IDUtente)

            Dim listaEroganti As New List(Of TErogPerc)
            Dim filtroAvanzato As Boolean = True
            Dim TP As TErogPerc
            TP.ListaPercipienti = New List(Of Integer)
            listaEroganti = SplittaErogPerc(chiusura)
            ComponiMonitor(g_chiamata, listaEroganti)

            cElab.NumeroErrori = 0
            ' Eroganti are processed only when the caller passed a non-empty list. The old
            ' messages for this user and session are deleted first, so each run starts with a
            ' clean message list.
            If ElencoErogDaElab <> "" Then
                filtroAvanzato = False
                Dim cmdMsg As SqlCommand = GlobGen.CreateCommand
                cmdMsg.Parameters.AddWithValue("@IDUtente", g_chiamata.p_IDUtente)
                cmdMsg.Parameters.AddWithValue("@CodiceSessione", g_chiamata.p_CodiceSessione.ToString)
                EseguiSQL("DELETE FROM w_MSGElaborazione WHERE IDUtente = @IDUtente AND CodiceSessione = @CodiceSessione", cmdMsg, False)
                For Each eroganteElab As TErogPerc In listaEroganti
                    Erogante = eroganteElab.Erogante
                    AE = New clsAnagraficaEroganti(Erogante, 0, "", "")
                    cTC = New clsTabellaCategoria(Erogante)
                    If AE.dataTable.Rows.Count > 0 Then
                        ' Precisio comes from field s30 when it is filled. When s30 is empty or
                        ' null, Precisio defaults to 2.
                        If Nz(AE.dataTable.Rows(0).Item("s30"), "") <> "" Then
                            Precisio = Nz(AE.dataTable.Rows(0).Item("s30"), 2)
                        Else
                            Precisio = 2
                        End If

                        If DeterminaVersioneAliquote() Then

                            EroganteCorrente = Format(Erogante, FormatErog) & " - " & AE.dataTable.Rows(0).Item("Rags")
                            If VerificaStatoErogante(Erogante) Then
                                If CSC Is Nothing Then CSC = New clsSistemaCalcolo
                                CSC.InitTestata_chiu(Erogante)
                                ' An erogante with no header rows cannot be calculated and is
                                ' marked with error 37 in the Else branch.
                                If CSC.Testata.Rows.Count > 0 Then
                                    SezContTAN = Nz(CSC.Testata.Rows(0).Item("DeVo"), "")
                                    CopiaNonElaboratoSP()
                                    Dim ErrorePercip As Integer = 0
                                    ' Percip is the shared variable that CopiaNonElaborato and the
                                    ' monitor read, so each iteration points those helpers at the
                                    ' current percipiente.
                                    For Each Percip In eroganteElab.ListaPercipienti
                                        AggiornaMonitor(g_chiamata, Erogante, Percip, 1000, "", 0)
                                        If VerificaStatoPercipiente() Then
                                            ' Elab.Errore is reset before each calculation, so a
                                            ' failure on one percipiente does not block storage
                                            ' for the next.
                                            Elab.Errore = 0
                                            EseguiElaborazione()
                                            If Elab.Errore = 0 Then
                                                ' A storage failure is turned into error 22. The
                                                ' loop does not stop here; the error is recorded
                                                ' through ErrorePercip below.
                                                If Not MemorizzazioneChiu() Then Elab.Errore = 22
                                                If GenDP(1001).valore = 1 Then
                                                    SalvaStoricoO1M()
                                                End If
                                            Else
                                                Call cElab.VerificaErrore(Erogante, Elab.Errore, EroganteCorrente, PercipienteCorrente, Covo, Rivo, SCNota, Caption, SezContTAN)
                                                ' Elab.Errore is non-zero in this branch, so the IIf
                                                ' always passes the error code. Exit For then skips
                                                ' the remaining percipienti and the status update
                                                ' below.
                                                AggiornaMonitor(g_chiamata, Erogante, Percip, IIf(Elab.Errore = 0, 2000, Elab.Errore), "", 0)
                                                Exit For
                                            End If

                                        Else
                                            ' A percipiente that fails its state check is not
                                            ' calculated; its existing data is copied to the
                                            ' temporary tables instead.
                                            CopiaNonElaborato()
                                        End If
                                        ' Each percipiente's final monitor status is chosen in
                                        ' this order: its own error, then ErroreGlob, then 2000.
                                        If Elab.Errore <> 0 Then
                                            ErrorePercip = Elab.Errore
                                            AggiornaMonitor(g_chiamata, Erogante, Percip, Elab.Errore, "", 0)
                                        Else
                                            If ErroreGlob <> 0 Then
                                                AggiornaMonitor(g_chiamata, Erogante, Percip, ErroreGlob, "", 0)
                                            Else
                                                AggiornaMonitor(g_chiamata, Erogante, Percip, 2000, "", 0)
                                            End If
                                        End If
                                    Next
                                    ' This restores the last error seen, which a later successful
                                    ' percipiente would otherwise have cleared. Example: A fails
                                    ' storage (22) and B succeeds (Elab.Errore back to 0); this
                                    ' line sets Elab.Errore to 22, so the monthly closing is
                                    ' skipped and the error event is logged.
                                    If ErrorePercip <> 0 Then Elab.Errore = ErrorePercip

                                Else
                                    Elab.Errore = 37
                                    Call cElab.VerificaErrore(Erogante, 37, EroganteCorrente, PercipienteCorrente, Covo, Rivo, SCNota, Caption, SezContTAN)
                                End If

                                ' CSC is released per erogante, and the check above recreates it
                                ' for the next one.
                                CSC = Nothing

                                If Elab.Errore = 0 Then
                                    ' The closing procedure runs only for an erogante with no
                                    ' calculation error. Field s57 on the loaded row is cleared
                                    ' only when the closing succeeds.
                                    If ChiusuraMensile() Then
                                        AE.dataTable.Rows(0).Item("s57") = ""
                                    End If
                                Else
                                    RegistraEvento(24, Erogante, -1, "Chiusura mensile", "Mensilità elaborata: " & sc_SisCalc.AM.GetVal(1) & " - Errore di Elaborazione n." & Elab.Errore, True, Nothing)

                                End If

                            End If

                            cTC = Nothing

                        End If

                        If filtroAvanzato Then
                            Exit For
                        End If
                    End If
                    AE = Nothing
                Next
                ' The general connection is closed and reopened once, after every erogante has
                ' been processed.
                GlobGen.Close()
                GlobGen.Open()
            End If

            If Elab.Errore = 0 Then
                Risultato = 2000
            Else
                Risultato = Elab.Errore
            End If

        Catch exc As Exception
            RegistraErrore("fChiusura", "Calcolo")


        End Try

        Return Risultato

    End Function

    ''' <summary>
    ''' Rebuilds temporary report 29 with one row per percipiente of each requested erogante. Each
    ''' row holds the name, the flst and n38 flags, and the values of items 128 and 268.
    ''' </summary>
    Public Sub StampaStatoElabStampe()
        Dim stampeTemporanee As New clsStampeTemporanee
        Dim cP As New clsAnagraficaPercipienti
        Dim i As Integer
        Dim j As Integer
        Dim ElencoErogDaElab As String

        Try
            ElencoErogDaElab = g_chiamata.p_ElencoErog
            stampeTemporanee.Delete(29, 0)
            ' p_ElencoErog holds fixed three-character erogante codes. For example, "001012" gives
            ' two passes, with Erogante 1 and then 12.
            For i = 1 To Len(ElencoErogDaElab) / 3
                Erogante = Val(Mid(ElencoErogDaElab, (i - 1) * 3 + 1, 3))
                cP = New clsAnagraficaPercipienti
                cP.Init(Erogante, 0, 0, "", 0)
                For j = 0 To cP.AnagraficaDP.Rows.Count - 1
                    stampeTemporanee.Addnew(Erogante, cP.AnagraficaDP.Rows(j).Item("CodDipendente"), 29, 0, 0)
                    stampeTemporanee.AddField("TMP002", Nz(cP.AnagraficaDP.Rows(j).Item("Cogd"), "") & " " & Nz(cP.AnagraficaDP.Rows(j).Item("Nomd"), ""))
                    stampeTemporanee.AddField("TMP003", IIf(Nz(cP.AnagraficaDP.Rows(j).Item("flst"), False), "X", ""))
                    ' An n38 value of 3 marks both TMP004 and TMP005, while 1 marks only TMP004
                    ' and 2 marks only TMP005.
                    If Nz(cP.AnagraficaDP.Rows(j).Item("n38"), 0) = 1 Or Nz(cP.AnagraficaDP.Rows(j).Item("n38"), 0) = 3 Then
                        stampeTemporanee.AddField("TMP004", "X")
                    Else
                        stampeTemporanee.AddField("TMP004", "")
                    End If
                    If Nz(cP.AnagraficaDP.Rows(j).Item("n38"), 0) = 2 Or Nz(cP.AnagraficaDP.Rows(j).Item("n38"), 0) = 3 Then
                        stampeTemporanee.AddField("TMP005", "X")
                    Else
                        stampeTemporanee.AddField("TMP005", "")
                    End If
                    ' GenDP is reloaded for this percipiente with only items 128 and 268 before
                    ' they are read into the row.
                    UtilDatabaseGen.CaricaValoriDPGen(Erogante, cP.AnagraficaDP.Rows(j).Item("CodDipendente"), "128,268", GenDP)

                    stampeTemporanee.AddField("TMP006", GenDP(128).valore)
                    stampeTemporanee.AddField("TMP007", GenDP(268).valore)
                    ' Each row is written before moving to the next percipiente.
                    stampeTemporanee.UpdateDT()
                Next
                cP = Nothing
            Next
        Catch ex As Exception
            RegistraErrore("StampaStatoElabStampe", "Calcolo")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the erogante is not locked by another user and UP_Chiusura_Mensile
    ''' reports Errore 0. Every path except an exception logs event 24 with the processed month.
    ''' </summary>
    Private Function ChiusuraMensile() As Boolean
        Dim RS As SqlDataReader = Nothing
        Dim Risultato As Boolean = False

        Try
            If TestBloccoErogante() Then
                ' The month is taken from characters 4–5 of AM value 2. For example, "07" compares
                ' as 7, so the FSR calculation runs for months up to 12 and is skipped above that.
                If Mid(sc_SisCalc.AM.GetVal(2), 4, 2) <= 12 Then
                    UtilDatabaseGen.CalcolaSoggettoFSR(Erogante, "", 6, 1, 1)
                End If
                EseguiSQLRS("EXEC UP_Chiusura_Mensile " & Erogante & ", " & Mid(sc_SisCalc.AM.GetVal(2), 4, 2), RS, GlobEro.CreateCommand)
                ' Only the first row returned by the procedure is read, for its Errore column.
                RS.Read()
                If Nz(RS.Item("Errore"), 0) <> 0 Then
                    Risultato = False
                    RegistraEvento(24, Erogante, -1, "Chiusura mensile", "Mensilità elaborata: " & sc_SisCalc.AM.GetVal(1) & " - Errore di chiusura " & RS.Item("Errore"), True, Nothing)
                Else
                    Risultato = True
                    RegistraEvento(24, Erogante, -1, "Chiusura mensile", "Mensilità elaborata: " & sc_SisCalc.AM.GetVal(1), False, Nothing)
                End If
            Else
                Risultato = False
                RegistraEvento(24, Erogante, -1, "Chiusura mensile", "Mensilità elaborata: " & sc_SisCalc.AM.GetVal(1) & " - " & cElab(45), True, Nothing)
            End If
        Catch ex As Exception
            RegistraErrore("ChiusuraMensile", "Calcolo")
        Finally
            ' The reader is closed here on both the success and the exception paths.
            If RS IsNot Nothing Then RS.Close()
        End Try

        Return Risultato

    End Function

    ''' <summary>
    ''' Returns False when the erogante's UtBl field is filled with a name other than the current
    ''' user's username. An empty UtBl, or one equal to that username, allows the closing. Any
    ''' exception also returns False.
    ''' </summary>
    Private Function TestBloccoErogante() As Boolean
        Dim NomeUtente As String = ""
        Dim Risultato As Boolean = True
        Dim RS As SqlDataReader = Nothing

        Try
            EseguiSQLRS("SELECT UserName FROM A_Utenti WHERE IdUtente =" & g_chiamata.p_IDUtente, RS, GlobGen.CreateCommand)
            If RS.Read Then
                NomeUtente = RS.Item("UserName")
            End If
            RS.Close()
            ' RS is cleared after closing, so the Finally block does not close the first reader
            ' again if the second query throws before replacing it.
            RS = Nothing
            EseguiSQLRS("SELECT UtBl FROM G_Anaerog WHERE CodErogante =" & Erogante, RS, GlobEro.CreateCommand)
            If RS.Read AndAlso Nz(RS.Item("utbl"), "") <> "" AndAlso Nz(RS.Item("utbl"), "") <> NomeUtente Then
                Risultato = False
            End If
        Catch ex As Exception
            Risultato = False
            RegistraErrore("TestBloccoErogante", "Calcolo")
        Finally
            If RS IsNot Nothing Then RS.Close()
        End Try

        Return Risultato

    End Function

    ''' <summary>
    ''' Calls UP_CopiaNonElaborato for the whole erogante. When the procedure reports no error, its
    ''' MSGErrore count is added to cElab.NumeroErrori; otherwise, or on an exception, error 22 is
    ''' raised through cElab.VerificaErrore. This method does not change Elab.Errore.
    ''' </summary>
    Private Sub CopiaNonElaboratoSP()
        Dim RS_Delete As SqlDataReader = Nothing

        Try
            EseguiSQLRS("EXEC UP_CopiaNonElaborato " & Erogante & ", '" & MyInstr(EroganteCorrente, "'") & "', " &
                g_chiamata.p_IDUtente & ", '" & cElab(11) & "', '" & cElab(44) & "'", RS_Delete, GlobEro.CreateCommand)

            If RS_Delete.Read Then
                If Nz(RS_Delete.Item("errore"), 0) = 0 Then
                    cElab.NumeroErrori = CLng(Nz(RS_Delete.Item("MSGErrore"), 0)) + cElab.NumeroErrori
                Else
                    cElab.VerificaErrore(Erogante, 22, EroganteCorrente, "", Covo, Rivo, SCNota, Caption, "")
                End If
            End If

            RS_Delete.Close()
        Catch ex As Exception
            cElab.VerificaErrore(Erogante, 22, EroganteCorrente, "", Covo, Rivo, SCNota, Caption, "")
            RegistraErrore("CopiaNonElaboratoSP", "Calcolo")
        End Try

    End Sub


    ''' <summary>
    ''' Copies the current Percip's rows from the z_TestiDP_Per and z_NumDP_Per tables into the
    ''' matching _TMP tables. It depends on Erogante and Percip having been set by the f_Chiusura
    ''' loop.
    ''' </summary>
    Private Sub CopiaNonElaborato()

        Try
            EseguiSQL("INSERT INTO z_TestiDP_TMP SELECT * FROM z_TestiDP_Per WHERE CodErogante = " & Erogante & " AND CodDipendente =" & Percip, GlobEro.CreateCommand, False)
            EseguiSQL("INSERT INTO z_NumDP_TMP SELECT * FROM z_NumDP_Per WHERE CodErogante = " & Erogante & " AND CodDipendente =" & Percip, GlobEro.CreateCommand, False)
        Catch exc As Exception
            cElab.VerificaErrore(Erogante, 22, EroganteCorrente, PercipienteCorrente, Covo, Rivo, SCNota, Caption, "")
            RegistraErrore("CopiaNonElaborato", "Calcolo")
        End Try
    End Sub

End Module
