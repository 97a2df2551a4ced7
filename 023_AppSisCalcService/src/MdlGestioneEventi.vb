Imports System.Data.SqlClient
Module MdlGestioneEventi
    ''' <summary>
    ''' The numeric value is what IN_RegistroEventi receives, so renumbering changes the meaning of
    ''' stored events.
    ''' </summary>
    Public Enum E_Eventi
        Reg_ErrGenerico = 0
        Reg_Avvio = 1
        Reg_Chiudi = 2
        Reg_ModOpzioni = 3
        Reg_ModOpzioniU = 34
        Reg_CreaErogante = 4
        Reg_ModErogante = 5
        Reg_CancErogante = 6
        Reg_CreaPercipiente = 7
        Reg_ModPercipiente = 8
        Reg_CancPercipiente = 9
        Reg_DupErogante = 11
        Reg_ModTabella = 14
        Reg_CreaUtente = 15
        Reg_ModUtente = 16
        Reg_CancUtente = 17
        Reg_ModCollocamento = 18
        Reg_ModLibMatricola = 19
        Reg_STLibMatricola = 20
        Reg_CreaProduzione = 21
        Reg_DuplicaArchivi = 22
        Reg_Storicizza = 23
        Reg_Elaborazione = 24
        Reg_SalvaF24 = 25
        Reg_EliminaF24 = 26
        Reg_CreaF24 = 27
        Reg_Inizializza = 28
        Reg_InsSelettivo = 29
        Reg_InsPersonalizzato = 30
        Reg_StampaLU = 31
        Reg_ModUNIEMENS = 32
        Reg_ArchiviaLU = 33
        Reg_ArchiviaTabPer = 48
        Reg_ForzaDuplicheAuto = 35
        Reg_ModificaAliquota = 36
        Reg_ArchiviaModifiche = 37
        Reg_EliminaCertificazioni = 38
        Reg_ModificaSC = 39
        Reg_CreaSC = 40
        Reg_EliminaSC = 41
        Reg_SostituisciSC = 42

        Reg_CopiaArchivi = 225
        Reg_RipristinoArchivi = 226
        Reg_BackupDBSQL = 227
        Reg_DuplicaArchiviPerc = 228
        Reg_AzzeraDatiAP = 229
        Reg_EliminaRisultati = 231

        Reg_SbloccaChiusura = 232
        Reg_SbloccoLU = 233
        Reg_Forza_ST_Uff = 234
        Reg_ForzaStoricoMens = 235
        Reg_ForzaAzzAP = 236
        Reg_CambioDBLavoro = 237
        Reg_AggiornaDB = 238

        Reg_SincronizzaArch = 241

        Reg_ModificaPresenze = 300
        Reg_ModificaPresenzeENPALS = 301
        Reg_ImportaPresenze = 302
        Reg_GenerazioneFileZip = 303

        Reg_CancellaIndirizziCessati = 400
        Reg_ImportaDati770 = 401

        Reg_CUModCodDip = 402
        Reg_CUElimina = 403
    End Enum

    Public Enum e_AMCampi
        am_desc = 1  'descrizione storico
        am_dat1 = 2
        am_dat2 = 3
        am_dat3 = 4
        am_dat4 = 5
        am_num1 = 6
        am_num2 = 7
        am_num3 = 8
        am_num4 = 9
        am_num5 = 10
        am_num6 = 11
        am_num7 = 12
        am_num8 = 13
        am_num9 = 14
        am_num10 = 15
        am_num11 = 16
    End Enum

    Public Sub RegistraEvento(ByVal operazione As Integer, Optional ByVal Erogante As Integer = -1, Optional ByVal Percipiente As Integer = -1, Optional ByVal stringa As String = "", Optional ByVal Dettaglio As String = "", Optional ByVal errore As Boolean = False, Optional ByVal cn As SqlConnection = Nothing)
        Dim strSQL As String = ""
        Dim sErog As String = ""
        Dim sPerc As String = ""
        ' The command comes from cn when one is passed and from GlobGen otherwise. It is created
        ' before the Try, so an exception from CreateCommand is not caught here.
        Dim generic_command As SqlCommand = If(cn, GlobGen).CreateCommand()
        Dim ragioneSociale As String
        Dim descrizione As String = Nothing

        Try
            If cn Is Nothing Then cn = GlobGen

            ' With the default Erogante -1 no row matches, and ragioneSociale falls back to "".
            strSQL = "SELECT Rags FROM G_AnaErog WHERE CodErogante = " & Erogante
            ' The lookup always uses GlobEro, whichever connection was passed. Erogante is an
            ' Integer, so the text joined into the query holds only digits and an optional minus
            ' sign.
            ragioneSociale = ValoreSQLRS(strSQL, "Rags", "", GlobEro.CreateCommand(), False)

            ' Erogante 7 gives "007" and Percipiente 42 gives "00042". The default -1 gives
            ' "-001".
            sErog = Format(Erogante, FormatErog)
            sPerc = Format(Percipiente, FormatPerc)

            strSQL = "EXEC IN_RegistroEventi "

            ' The user ID and the operation code are the first two positional arguments, in that
            ' order, ahead of the parameters added below.
            strSQL = strSQL & sc_SisCalc.IDUtente & ", "
            strSQL = strSQL & operazione & ", "

            ' Only the first matching Case runs. Operations not listed leave descrizione as
            ' Nothing.
            Select Case operazione
                ' For these two events the caller's Dettaglio is discarded and replaced by
                ' stringa. The description keeps at most 200 characters plus a trailing space, so
                ' a 250-character stringa gives a 201-character description.
                Case E_Eventi.Reg_ErrGenerico, E_Eventi.Reg_SincronizzaArch
                    '0='errore generico
                    descrizione = Left(stringa, 200) & " "
                    Dettaglio = stringa

                ' These events store an empty description, which differs from the Nothing left for
                ' unlisted operations.
                Case E_Eventi.Reg_Avvio, E_Eventi.Reg_Chiudi, E_Eventi.Reg_ModOpzioni, E_Eventi.Reg_ModOpzioniU
                    'nessuna stringa
                    descrizione = ""

                ' The range covers every value from 229 to 236, including unnamed ones.
                Case E_Eventi.Reg_CreaErogante, E_Eventi.Reg_ModErogante, E_Eventi.Reg_CancErogante, E_Eventi.Reg_DupErogante, E_Eventi.Reg_ModCollocamento, E_Eventi.Reg_STLibMatricola, E_Eventi.Reg_CopiaArchivi, E_Eventi.Reg_AzzeraDatiAP To E_Eventi.Reg_ForzaAzzAP
                    ' With Erogante 7 the result is "Erogante: 007 " followed by the company name,
                    ' or by nothing when no row matched.
                    descrizione = String.Format("Erogante: {0} {1}", sErog, ragioneSociale)

                Case E_Eventi.Reg_CreaPercipiente, E_Eventi.Reg_CancPercipiente, E_Eventi.Reg_EliminaCertificazioni
                    ' This form omits stringa, unlike the similar case below that appends it after
                    ' the Percipiente code.
                    descrizione = String.Format("Erogante: {0} {1} - Percipiente: {2}", sErog, ragioneSociale, sPerc)

                Case E_Eventi.Reg_ModPercipiente, E_Eventi.Reg_ModLibMatricola, E_Eventi.Reg_CreaProduzione, E_Eventi.Reg_InsPersonalizzato, E_Eventi.Reg_DuplicaArchiviPerc, E_Eventi.Reg_ModificaPresenze, E_Eventi.Reg_ImportaPresenze
                    descrizione = String.Format("Erogante: {0} {1} - Percipiente: {2} {3}", sErog, ragioneSociale, sPerc, stringa)

                Case E_Eventi.Reg_ModTabella, E_Eventi.Reg_RipristinoArchivi
                    ' Here stringa comes first, followed by the Erogante code and name.
                    descrizione = String.Format("{0} - Erogante: {1} {2}", stringa, sErog, ragioneSociale)
                Case E_Eventi.Reg_CreaUtente, E_Eventi.Reg_ModUtente, E_Eventi.Reg_CancUtente, E_Eventi.Reg_InsSelettivo, E_Eventi.Reg_StampaLU, E_Eventi.Reg_ModUNIEMENS, E_Eventi.Reg_ArchiviaLU, E_Eventi.Reg_ArchiviaTabPer, E_Eventi.Reg_ModificaAliquota, E_Eventi.Reg_ArchiviaModifiche, E_Eventi.Reg_BackupDBSQL, E_Eventi.Reg_CambioDBLavoro, E_Eventi.Reg_AggiornaDB
                    ' Only the caller's text is stored, without any Erogante or Percipiente codes.
                    descrizione = String.Format("{0}", stringa)
                Case E_Eventi.Reg_DuplicaArchivi, E_Eventi.Reg_Storicizza, E_Eventi.Reg_Elaborazione, E_Eventi.Reg_SalvaF24, E_Eventi.Reg_EliminaF24, E_Eventi.Reg_CreaF24, E_Eventi.Reg_Inizializza, E_Eventi.Reg_ForzaDuplicheAuto, E_Eventi.Reg_ModificaSC, E_Eventi.Reg_CreaSC, E_Eventi.Reg_EliminaSC, E_Eventi.Reg_SostituisciSC, E_Eventi.Reg_ModificaPresenzeENPALS, E_Eventi.Reg_GenerazioneFileZip, E_Eventi.Reg_CancellaIndirizziCessati, E_Eventi.Reg_ImportaDati770
                    ' Erogante 7 with stringa "mese 3" gives "Erogante: 007 " followed by the
                    ' company name, a space and "mese 3".
                    descrizione = String.Format("Erogante: {0} {1} {2}", sErog, ragioneSociale, stringa)

            End Select

            ' The service version is appended after a blank line, so it is present on every event.
            Dettaglio = Dettaglio & vbCrLf & vbCrLf & "Versione APPService: " & My.Application.Info.Version.ToString

            ' Free text travels only as parameters. CInt(True) is -1 in VB, so an error is passed
            ' as -1 and a non-error as 0.
            strSQL = strSQL & "@Descrizione, " & 100 & ", @Dettaglio, " & CInt(errore)
            generic_command.Parameters.AddWithValue("@Descrizione", descrizione)
            generic_command.Parameters.AddWithValue("@Dettaglio", Dettaglio)

            ' Any other archive name appends no final argument.
            Select Case sc_SisCalc.Archivio
                Case "APWCORRENTE"
                    strSQL = strSQL & ", 0"
                Case "APWTMP"
                    strSQL = strSQL & ", 1"
                Case "APWCUD"
                    strSQL = strSQL & ", 2"
            End Select

            ' CommandText is set from strSQL here, and the two parameters added above travel on
            ' the same command.
            EseguiSQL(strSQL, generic_command, True)

        Catch ex As Exception
            ' The log entry records the operation and both codes, so an event that failed to be
            ' stored can still be traced.
            RegistraErrore("RegistraEvento - operazione:" & operazione & " - Erogante:" & Erogante & " - Percipiente:" & Percipiente, "MdlGestioneEventi")
        End Try
    End Sub

    ''' <summary>
    ''' Doubles every occurrence of Carattere, e.g. "l'uno" becomes "l''uno". An empty input returns
    ''' "".
    ''' </summary>
    Public Function MyInstr(ByVal s As String, Optional ByVal Carattere As String = "'") As String
        Dim i As String
        Dim sUscita As String = ""
        Try

            If s <> "" Then
                sUscita = s
                i = InStrRev(sUscita, Carattere)
                ' Scanning runs right to left on the text left of each match, so inserted
                ' characters are never found again.
                While CDbl(i) <> 0
                    ' For "l'uno" the first match is at 2, and Left gives "l", then a quote, then
                    ' Mid from 2 gives "'uno", which produces "l''uno".
                    sUscita = Left(sUscita, CInt(i - 1)) & Carattere & Mid(sUscita, i)
                    ' i is declared as String, and VB converts it to a number for this subtraction
                    ' and for the CInt and CDbl calls. Stepping back one position makes the next
                    ' search stop before the original match at i, so neither copy is found again.
                    i = i - 1
                    ' In the example i becomes 1, and searching "l" finds no quote, so the loop
                    ' ends.
                    i = InStrRev(Left(sUscita, CInt(i)), Carattere)
                End While
            Else
                sUscita = ""
            End If
        Catch ex As Exception
            ' If an exception occurs, the partly doubled text built so far is still returned.
            RegistraErrore("MyInstr - s:" & s & " - Carattere:" & Carattere, "MdlGestioneEventi")
        End Try

        Return sUscita

    End Function

    ''' <summary>
    ''' Returns False on any failure instead of throwing, including when the command's connection is
    ''' not open.
    ''' </summary>
    Public Function EseguiSQLNew(ByVal stSQL As String, ByVal command As SqlClient.SqlCommand, Optional ByVal Log As Boolean = False) As Boolean
        Try
            ' CommandText is replaced, but any parameters already on the command are kept and sent
            ' again.
            command.CommandText = stSQL
            ' The number of affected rows is discarded. Only success or failure is reported.
            command.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
