Imports APP_Monitor.G_ConstVar
Imports RenvoLin


''' <summary>
''' Writes audit records to SQL Server. RegistraEvento turns an E_Eventi code and its optional data
''' into one EXEC IN_RegistroEventi statement and hands it to EseguiSQL. MyInstr doubles quote
''' characters so that free text can be placed inside SQL string literals. RegistraErrore records
''' failures in Y_RegErrori on its own short-lived connection, and the catch blocks of
''' RegistraEvento and MyInstr both call it. isConnectionOpen keeps retrying a connection, with
''' growing delays, until it opens, and it counts failures in a counter that the whole module
''' shares.
''' </summary>
Module MdlGestioneEventi

  ''' <summary>
  ''' Counts consecutive failed attempts in isConnectionOpen across every caller and connection. It
  ''' is reset to 0 on a successful open, and its value picks the delay before the next retry.
  ''' </summary>
  Public tentativiDiConnessione As Integer

  ''' <summary>
  ''' Values run from 1 to 16 without gaps.
  ''' </summary>
  Public Enum e_AMCampi
    am_desc = 1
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

  ''' <summary>
  ''' Each value is sent as the IdEvento argument of IN_RegistroEventi. The numbers in the code
  ''' comments (100, 200, 300 and so on) are not the values. A member without an initializer takes
  ''' the previous value plus one, so Reg_Chiudi = 2, Reg_ModOpzioni = 3, Reg_ModErogante = 5 and
  ''' Reg_CreaUtente through Reg_STLibMatricola = 15 to 20. No two members share a value.
  ''' </summary>
  Public Enum E_Eventi
    ''' <summary>Reg_ErrGenerico</summary>
    Reg_ErrGenerico = 0

    '100-199 --------------------------
    '100. Avvio
    Reg_Avvio = 1
    '101. Chiudi
    Reg_Chiudi
    '102. Modifica opzioni
    Reg_ModOpzioni
    '103. unificazione Erogante
    Reg_ModOpzioniU = 34

    '200-300 --------------------------
    '200. Crea erogante
    Reg_CreaErogante = 4
    '201. Modifica erogante
    Reg_ModErogante
    '202. Cancella erogante
    Reg_CancErogante
    '203. Crea percipiente
    Reg_CreaPercipiente
    '204. Modifica percipiente
    Reg_ModPercipiente
    '205. Cancella percipiente
    Reg_CancPercipiente
    '206.Crea duplice
    Reg_DupErogante = 11
    '207. Modifica tabella 
    Reg_ModTabella = 14
    '208. Crea utente 
    Reg_CreaUtente
    '209. Modifica utente 
    Reg_ModUtente
    '210. Cancella utente 
    Reg_CancUtente
    '211.0. Modifica collozamento 
    Reg_ModCollocamento
    '211.1. libera matricola  
    Reg_ModLibMatricola
    '211.2. setta utilizzata matricola
    Reg_STLibMatricola
    '220. Crea produzione
    Reg_CreaProduzione = 21
    '221,Duplica archivi
    Reg_DuplicaArchivi = 22
    '222. Storicizza 
    Reg_Storicizza = 23
    '223. elaborazione
    Reg_Elaborazione = 24
    '223. Salva F24
    Reg_SalvaF24 = 25
    '223. Elimina F24
    Reg_EliminaF24 = 26
    '223. Crea F24
    Reg_CreaF24 = 27
    '223. Inizializza
    Reg_Inizializza = 28
    '224. Inserimento selettivo
    Reg_InsSelettivo = 29
    '225. Inserimento personalizzato
    Reg_InsPersonalizzato = 30

    '300-399 #######################################################################################################
    'azioni individuali
    ' 300 stampa lista unica
    Reg_StampaLU = 31
    ' 301 Modifica UNIEMENS.XML
    Reg_ModUNIEMENS = 32
    ' 302 archivia uni.l.
    Reg_ArchiviaLU = 33
    ' 303 archivia Tabella Percipienti
    Reg_ArchiviaTabPer = 48
    ' 304 Forza duplice Automatico
    Reg_ForzaDuplicheAuto = 35
    ' 307 Modificata aliquota percipiente
    Reg_ModificaAliquota = 36
    ' 308 Archivia modifiche
    Reg_ArchiviaModifiche = 37
    ' 308 Elimina certificazioni
    Reg_EliminaCertificazioni = 38
    ' 3011 -modifica salvataggiocarico
    Reg_ModificaSC = 39
    ' 3012 -crea salvataggiocarico
    Reg_CreaSC = 40
    ' 3012 -elimina salvataggiocarico 
    Reg_EliminaSC = 41
    ' 3012 -sostituisce salvataggiocarico 
    Reg_SistituisciSC = 42
    ' 3013 - inserisce parcella pratiche
    Reg_InserisciParcella = 43
    ' 3014 -  richiesta di servizio al servizio clienti
    Reg_RichiestaServizio = 44
    ' 3015 - elimina certificazione
    Reg_Elimina730 = 47
    ' 3015 -  legge tutte le notizie
    Reg_LeggiTutteNotizie = 49
    ' 3015 -  legge una notizia
    Reg_LeggiNotizia = 50
    ' 3101 -  legge file Cig
    Reg_ExportCIG = 51

    ' ===================================================================================================================================================
    ' 5xx Amministrazione DB
    ' ===================================================================================================================================================
    ' 500 - Copia Archivi
    Reg_CopiaArchivi = 225
    ' 501 - Ripristina Archivi
    Reg_RipristinoArchivi = 226
    ' 502 - Effettua Backup SQL
    Reg_BackupDBSQL = 227
    ' 503 - Duplica Archivio Percipienti
    Reg_DuplicaArchiviPerc = 228
    ' 505 - Azzera Dati AP
    Reg_AzzeraDatiAP = 229
    ' 504 - Elimina dati risultato
    Reg_EliminaRisultati = 231
    ' 506 - Sblocca chiusura
    Reg_SbloccaChiusura = 232
    ' 508 - Sblocca Liste Uniche
    Reg_SbloccoLU = 233
    ' 510 - Forza stato
    Reg_Forza_ST_Uff = 234
    ' 511- Forza Storico Mensilità
    Reg_ForzaStoricoMens = 235
    ''' <summary>Reg forza azzeramento AP</summary>
    Reg_ForzaAzzAP = 236
    ' 513 - Cambio DB Lavoro
    Reg_CambioDBLavoro = 237
    ' 514 - aggiorna DB 
    Reg_AggiornaDB = 238
    ''' <summary> 513 - Forza Importo Netto e Aliq</summary>
    Reg_ForzaImpSost = 239
    Reg_IndiciDB = 240
    Reg_SincronizzaArch = 241
    Reg_InviaMailValidazione = 242
    Reg_InviaMailEmissDoc = 243
    Reg_InviaMailGenerica = 244

    '600-699 Presenze
    '600 modifica presenze
    Reg_ModificaPresenze = 300
    Reg_ModificaPresenzeENPALS = 301
    '601 Importa presenze 
    Reg_ImportaPresenze = 302
    ' 602 - Genera file .zip
    Reg_GenerazioneFileZip = 303
    Reg_SbloccaPresenzeWEB = 304
    Reg_BloccaPresenzeWEB = 305
    Reg_SincronizzaAnagraficheWEB = 306
    Reg_SincronizzaPresenzeDaWEB = 307


    ' 701-799 e 901 APWCUD
    ' 000 Inserimento CU da 770
    Reg_CancellaIndirizziCessati = 400
    Reg_ImportaDati770 = 401
    Reg_CUModCodDip = 402
    Reg_CUElimina = 403
    Reg_CUModifica = 404
    Reg_CUModificaCodFis = 405

    '502-599 Gestione Fatture
    Reg_GF_Errore = 500
    Reg_GF_AttivitaSvolta = 501
    Reg_GF_Attivita = 502
    Reg_GF_CreataFattura = 503
    Reg_GF_RegistratoCliente = 504
    Reg_GF_Elimina_AttivitaSvolta = 505
    Reg_GF_Elimina_VoceListinoStand = 506
    Reg_GF_Elimina_VoceListinoPers = 507

    ' 601-699 USO INTERNO
    Reg_MON_EliminaAttivita = 550

  End Enum


  ''' <summary>
  ''' The SQL is built as text in this order: user id, event id, quoted description, 100, quoted
  ''' detail, error flag and, for known archives, an archive code. The description layout depends on
  ''' which Case lists the operation. The cn parameter takes no part in the statement.
  ''' </summary>
  Public Sub RegistraEvento(ByVal operazione As Integer, Optional Erogante As Integer = -1, Optional Percipiente As Integer = -1, Optional ByVal stringa As String = "", Optional Dettaglio As String = "", Optional errore As Boolean = False, Optional cn As SqlClient.SqlConnection = Nothing, Optional arc As String = "")
    Dim sSQL As String = ""
    Dim sErogante As String = ""
    Dim sPercipiente As String = ""
    Try
      ' Pads to fixed widths, for example 5 becomes "005" and 42 becomes "00042". The default of
      ' -1 gives "-001" and "-00001".
      sErogante = Format(Erogante, "000")
      sPercipiente = Format(Percipiente, "00000")
      sSQL = "EXEC IN_RegistroEventi "
      sSQL = sSQL & Utente.IDutente & ", "
      sSQL = sSQL & operazione & ", " '1 -> IdEvento

      Select Case operazione
        ' Only the first Case that contains the operation runs. Reg_GF_Elimina_VoceListinoStand is
        ' also listed further down, so it is always logged with this layout.
        Case E_Eventi.Reg_Avvio, E_Eventi.Reg_ErrGenerico, E_Eventi.Reg_LeggiNotizia, E_Eventi.Reg_SincronizzaArch, E_Eventi.Reg_GF_Elimina_VoceListinoStand, E_Eventi.Reg_SincronizzaAnagraficheWEB, E_Eventi.Reg_SincronizzaPresenzeDaWEB
          '2 operazione, 3 erogante, 4 percipiente, 5 stringa
          sSQL = sSQL & "'" & MyInstr(Left(stringa, 200)) & " '"
          ' For these events the caller's Dettaglio is replaced by the description, which the
          ' version line is then added to.
          Dettaglio = stringa
        Case E_Eventi.Reg_Chiudi, E_Eventi.Reg_ModOpzioni, E_Eventi.Reg_ModOpzioniU, E_Eventi.Reg_LeggiTutteNotizie, E_Eventi.Reg_GF_Attivita, E_Eventi.Reg_GF_RegistratoCliente
          'nessuna stringa
          '2 operazione, 3 erogante, 4 percipiente, 5 stringa
          sSQL = sSQL & "''"
        ' For example, Erogante = 7 gives the description 'Erogante: 007'.
        Case E_Eventi.Reg_CreaErogante, E_Eventi.Reg_ModErogante, E_Eventi.Reg_CancErogante, E_Eventi.Reg_DupErogante, E_Eventi.Reg_ModCollocamento, E_Eventi.Reg_STLibMatricola, E_Eventi.Reg_CopiaArchivi, E_Eventi.Reg_AzzeraDatiAP, E_Eventi.Reg_EliminaRisultati, E_Eventi.Reg_SbloccaChiusura, E_Eventi.Reg_SbloccoLU, E_Eventi.Reg_Forza_ST_Uff, E_Eventi.Reg_ForzaStoricoMens, E_Eventi.Reg_ForzaAzzAP, E_Eventi.Reg_ForzaImpSost
          '2 operazione, 3 erogante, 4 percipiente, 5 stringa
          sSQL = sSQL & "'" & "Erogante: " & sErogante & "'"
        Case E_Eventi.Reg_CreaPercipiente, E_Eventi.Reg_CancPercipiente, E_Eventi.Reg_EliminaCertificazioni, E_Eventi.Reg_Elimina730
          '2 operazione, 3 erogante, 4 percipiente, 5 stringa
          sSQL = sSQL & "'" & "Erogante: " & sErogante & " - Percipiente: " & sPercipiente & "'"
        Case E_Eventi.Reg_ModPercipiente, E_Eventi.Reg_ModLibMatricola, E_Eventi.Reg_CreaProduzione, E_Eventi.Reg_InsPersonalizzato, E_Eventi.Reg_InserisciParcella, E_Eventi.Reg_DuplicaArchiviPerc, E_Eventi.Reg_ModificaPresenze, E_Eventi.Reg_ImportaPresenze
          '2 operazione, 3 erogante, 4 percipiente, 5 stringa
          sSQL = sSQL & "'" & "Erogante: " & sErogante & " - Percipiente: " & sPercipiente & " " & MyInstr(stringa) & "'"
        Case E_Eventi.Reg_ModTabella, E_Eventi.Reg_RipristinoArchivi, E_Eventi.Reg_GF_CreataFattura, E_Eventi.Reg_GF_AttivitaSvolta, E_Eventi.Reg_GF_Errore, E_Eventi.Reg_GF_Elimina_VoceListinoPers, E_Eventi.Reg_GF_Elimina_AttivitaSvolta, E_Eventi.Reg_GF_Elimina_VoceListinoStand, E_Eventi.Reg_GF_Elimina_VoceListinoPers, E_Eventi.Reg_MON_EliminaAttivita, E_Eventi.Reg_InviaMailEmissDoc, E_Eventi.Reg_InviaMailValidazione
          'descrizione - erogante
          '2 operazione, 3 erogante, 4 percipiente, 5 stringa
          sSQL = sSQL & "'" & MyInstr(stringa) & " - Erogante: " & sErogante & "'"
        Case E_Eventi.Reg_CreaUtente, E_Eventi.Reg_ModUtente, E_Eventi.Reg_CancUtente, E_Eventi.Reg_InsSelettivo, E_Eventi.Reg_StampaLU, E_Eventi.Reg_ModUNIEMENS, E_Eventi.Reg_ArchiviaLU, E_Eventi.Reg_ArchiviaTabPer, E_Eventi.Reg_ModificaAliquota, E_Eventi.Reg_ArchiviaModifiche, E_Eventi.Reg_RichiestaServizio, E_Eventi.Reg_BackupDBSQL, E_Eventi.Reg_CambioDBLavoro, E_Eventi.Reg_AggiornaDB, E_Eventi.Reg_IndiciDB, E_Eventi.Reg_InviaMailGenerica
          'descrizione - stringa 
          '2 operazione, 3 erogante, 4 percipiente, 5 stringa
          sSQL = sSQL & "'" & MyInstr(stringa) & "'"
        Case E_Eventi.Reg_DuplicaArchivi, E_Eventi.Reg_Storicizza, E_Eventi.Reg_Elaborazione, E_Eventi.Reg_SalvaF24, E_Eventi.Reg_EliminaF24, E_Eventi.Reg_CreaF24, E_Eventi.Reg_Inizializza, E_Eventi.Reg_ForzaDuplicheAuto, E_Eventi.Reg_ModificaSC, E_Eventi.Reg_CreaSC, E_Eventi.Reg_EliminaSC, E_Eventi.Reg_SistituisciSC, E_Eventi.Reg_ModificaPresenzeENPALS, E_Eventi.Reg_GenerazioneFileZip, E_Eventi.Reg_SbloccaPresenzeWEB, E_Eventi.Reg_BloccaPresenzeWEB, E_Eventi.Reg_CancellaIndirizziCessati, E_Eventi.Reg_ImportaDati770, E_Eventi.Reg_ExportCIG
          'erogante - descrizione
          '2 operazione, 3 erogante, 4 percipiente, 5 stringa
          sSQL = sSQL & "'" & "Erogante: " & sErogante & " " & MyInstr(stringa) & "'"
        ' Operations not listed in any Case still get logged, using only the escaped text as the
        ' description.
        Case Else
          '2 operazione, 3 erogante, 4 percipiente, 5 stringa
          sSQL = sSQL & "'" & MyInstr(stringa) & "'"
      End Select

      ' This runs after the Select, so every record's detail ends with the running assembly
      ' version, even when Dettaglio was empty.
      Dettaglio = Dettaglio & vbCrLf & vbCrLf & "Versione APPMonitor: " & My.Application.Info.Version.ToString
      '6 logApp 7 errore 8 ArcChiusura
      sSQL = sSQL & ", " & 100 & ", '" & MyInstr(Dettaglio) & "', " & CInt(errore)
      ' An empty arc means the global archive name from G_ConstVar is used.
      If arc = "" Then
        arc = G_ConstVar.archivio
      End If

      ' Only these three exact names add a seventh argument (0, 1 or 2). Any other name leaves it
      ' off, and the procedure gets six values.
      Select Case arc
        Case "APWCORRENTE"
          sSQL = sSQL & ", 0"
        Case "APWTMP"
          sSQL = sSQL & ", 1"
        Case "APWCUD"
          sSQL = sSQL & ", 2"
      End Select
      ' The statement is sent through EseguiSQL with connectionString.
      EseguiSQL(sSQL, connectionString, "")
    Catch oEx As Exception
      ' The record contains only the operation, erogante and percipiente values, not the exception
      ' text. RegistraErrore swallows its own failures, so nothing escapes this Sub.
      RegistraErrore("RegistraEvento - operazione:" & operazione & " - Erogante:" & Erogante & " - Percipiente:" & Percipiente, "MdlGestioneEventi")
    End Try
  End Sub

  ''' <summary>
  ''' Doubles every occurrence of Carattere, for example l'a becomes l''a, so the text can go
  ''' between single quotes in SQL. Nothing and "" both return "". If an error occurs, it is logged
  ''' and whatever text was built so far is returned.
  ''' </summary>
  Public Function MyInstr(ByVal s As String, Optional ByVal Carattere As String = "'") As String
    Dim strSostituzioni As String
    Dim txt As String = ""
    Try
      If s <> "" Then
        txt = s
        ' The search runs from the right and works back. Each new search covers only the text to
        ' the left of the last match, so the quote just inserted is never found again.
        strSostituzioni = InStrRev(txt, Carattere)
        While strSostituzioni <> 0
          ' For l'a with a match at 2: Left gives "l", then "'" is added, then Mid(txt, 2) gives
          ' "'a", which makes l''a. The next search covers Left(txt, 1) = "l", finds nothing, and
          ' the loop ends.
          txt = Left(txt, strSostituzioni - 1) & Carattere & Mid(txt, CInt(strSostituzioni))
          strSostituzioni -= 1
          strSostituzioni = InStrRev(Left(txt, CInt(strSostituzioni)), Carattere)
        End While
      Else
        txt = ""
      End If

    Catch ex As Exception
      RegistraErrore("MyInstr - s:" & s & " - Carattere:" & Carattere, "MdlGestioneEventi")
    End Try
    Return txt
  End Function


  ''' <summary>
  ''' Returns the connection state after opening the connection if needed. A failed Open is retried
  ''' by a recursive call, with no limit on attempts, so the function returns only after a retry
  ''' succeeds.
  ''' </summary>
  Function isConnectionOpen(ByRef cn As SqlClient.SqlConnection) As ConnectionState
    Try
      If cn.State <> ConnectionState.Open Then
        cn.Open()
      End If
      ' The counter is reset only here, so the backoff starts again at 100 ms after any successful
      ' open.
      tentativiDiConnessione = 0
    Catch ex As Exception
      ' Before it is incremented, the counter holds the number of earlier consecutive failures
      ' anywhere in the module. A new caller can therefore start at a long delay.
      tentativiDiConnessione += 1

      If tentativiDiConnessione > 0 Then
        ' The wait before retry n is 100 ms, then 1.5 s, 5 s, 10 s and 60 s, and then 10 minutes
        ' for every later attempt.
        Select Case tentativiDiConnessione
          Case 1
            Threading.Thread.Sleep(100)
          Case 2
            Threading.Thread.Sleep(1500)
          Case 3
            Threading.Thread.Sleep(5000)
          Case 4
            Threading.Thread.Sleep(10000)
          Case 5
            Threading.Thread.Sleep(60000)
          Case Else
            Threading.Thread.Sleep(600000) '10 min
        End Select
        ' The retry passes the same ByRef connection. The outer call then returns cn.State from
        ' after all the nested attempts.
        isConnectionOpen(cn)
      End If
    End Try

    Return cn.State
  End Function

  ''' <summary>
  ''' Opens its own connection from connectionString rather than using a caller's, and uses a
  ''' parameterized INSERT, so the message needs no quote escaping.
  ''' </summary>
  Public Sub RegistraErrore(ByVal Messaggio As String, ByVal Modulo As String)
    Try
      Using cnErrori As New SqlClient.SqlConnection(connectionString)
        Using cmd As New SqlClient.SqlCommand("INSERT INTO [Y_RegErrori] ([Messaggio], [Classe]) VALUES (@Messaggio, @Classe)", cnErrori)
          ' A Nothing message or module name is stored as an empty string.
          cmd.Parameters.AddWithValue("@Messaggio", If(Messaggio, ""))
          cmd.Parameters.AddWithValue("@Classe", If(Modulo, ""))
          cnErrori.Open()
          cmd.ExecuteNonQuery()
        End Using
      End Using
    Catch ex As Exception
      ' nessun errore
    End Try
  End Sub

End Module
