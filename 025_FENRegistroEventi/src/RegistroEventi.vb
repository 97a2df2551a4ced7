' Writes one application event record through the stored procedure IN_RegistroEventi. The two
' public RegistraEvento overloads each prepare a description text, a detail text and a database
' code, then pass them to EseguiRegistrazione. That method binds the values by position as @p0,
' @p1 and so on. The first overload builds its connection to the FENGEN catalog from a server
' name, formats the description from the event code and the numeric arguments, and turns a
' database name into a code. The second overload takes a finished connection string and passes the
' text on nearly unchanged. Both show errors to the user instead of rethrowing them.
Imports RenvoLin
Imports APWUtility
Imports FeniceUC
Imports System.Data.SqlClient

Public Class RegistroEventi
    ''' <summary>
    ''' Callers pass these codes as plain Integer, so the numbers themselves are the contract.
    ''' RegistraEvento treats the 500–599 range as the Guida fattura section, so a code moved into
    ''' or out of that range changes its detail prefix.
    ''' </summary>
    Public Enum E_Eventi
        'Eventi di accesso
        Reg_ErrGenerico = 0
        Reg_Avvio = 1
        Reg_Chiudi = 2
        Reg_ModOpzioni = 3
        Reg_ModOpzioniU = 34

        'Sezione anagrafica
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

        'Sezione collocamento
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

        'Sezione compensi
        Reg_InserisciParcella = 43

        'Sezione compensi
        Reg_RichiestaServizio = 44
        Reg_Elimina730 = 47

        'Notizie
        Reg_LeggiTutteNotizie = 49
        Reg_LeggiNotizia = 50

        'SezioneUtilita'
        Reg_PulisciRegEve = 51
        Reg_RiduciRegEve = 52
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
        Reg_ForzaImpSost = 239
        Reg_IndiciDB = 240
        Reg_SincronizzaArch = 241
        Reg_InviaMailValidazione = 242
        Reg_InviaMailEmissDoc = 243

        'Sezione Presenze
        Reg_ModificaPresenze = 300
        Reg_ModificaPresenzeENPALS = 301
        Reg_ImportaPresenze = 302
        Reg_GenerazioneFileZip = 303
        Reg_SbloccaPresenzeWEB = 304
        Reg_BloccaPresenzeWEB = 305
        Reg_SincronizzaAnagraficheWEB = 306
        Reg_SincronizzaPresenzeDaWEB = 307

        'Sezione 770
        Reg_CancellaIndirizziCessati = 400
        Reg_ImportaDati770 = 401

        'Sezione CUD
        Reg_CUModCodDip = 402
        Reg_CUElimina = 403
        Reg_CUModifica = 404

        'Sezione Guida fattura
        Reg_GF_Errore = 500
        Reg_GF_AttivitaSvolta = 501
        Reg_GF_Attivita = 502
        Reg_GF_CreataFattura = 503
        Reg_GF_RegistratoCliente = 504
        Reg_GF_Elimina_AttivitaSvolta = 505
        Reg_GF_Elimina_VoceListinoStand = 506
        Reg_GF_Elimina_VoceListinoPers = 507

        'Sezione FEN
        Reg_FENErrGenerico = 1001
        Reg_FENModUtente = 1002
        Reg_FENCreaAMComp = 1003
        Reg_FENModificaAMComp = 1004
        Reg_FENCancellaAMComp = 1005
        Reg_FENAssegnaTaskAMComp = 1006
        Reg_FENCreaTask = 1007
        Reg_FENModificaTask = 1008
        Reg_FENCancellaTask = 1009
        Reg_FENDuplicaTabellone = 1010

    End Enum

    ''' <summary>
    ''' Server is used only to build the connection string. n1 and n2 default to -1, so event types
    ''' that format them without the caller supplying them log "-001" or "-00001".
    ''' </summary>
    Public Shared Sub RegistraEvento(ByVal Operazione As Integer, ByVal IDUtente As Integer, ByVal IDProdotto As Integer, ByVal Server As String, Optional ByVal DBLavoro As String = "", Optional ByVal n1 As Integer = -1, Optional ByVal n2 As Integer = -1, Optional ByVal s1 As String = "", Optional ByVal s2 As String = "", Optional ByVal stringa As String = "", Optional Dettaglio As String = "", Optional VersioneProgramma As String = "", Optional errore As Boolean = False)
        Try
            Dim stTesto As String = "", StConnection As String
            Dim DBCodice As Integer
            ' The catalog is fixed to FENGEN, whichever working database DBLavoro names; the
            ' working database is only recorded as DBCodice.
            StConnection = "Data Source=" & Server & ";Initial Catalog=FENGEN;User ID=<DB_USER>;Password=<DB_PASSWORD>;"

            ' Any code not listed in these cases, such as the FEN, CU, PulisciRegEve and
            ' RiduciRegEve codes, leaves stTesto empty, so its text reaches the log only through
            ' Dettaglio.
            Select Case Operazione
                Case E_Eventi.Reg_ErrGenerico, E_Eventi.Reg_LeggiNotizia, E_Eventi.Reg_SincronizzaArch, E_Eventi.Reg_SincronizzaAnagraficheWEB, E_Eventi.Reg_SincronizzaPresenzeDaWEB, E_Eventi.Reg_GF_Elimina_VoceListinoStand
                    ' For these events the description keeps only the first 200 characters plus a
                    ' trailing space. The full string replaces any Dettaglio the caller passed.
                    stTesto = Left(stringa, 200) & " "
                    Dettaglio = stringa
                Case E_Eventi.Reg_Avvio, E_Eventi.Reg_Chiudi, E_Eventi.Reg_ModOpzioni, E_Eventi.Reg_ModOpzioniU, E_Eventi.Reg_LeggiTutteNotizie, E_Eventi.Reg_GF_Attivita, E_Eventi.Reg_GF_RegistratoCliente
                    stTesto = ""
                Case E_Eventi.Reg_CreaErogante, E_Eventi.Reg_ModErogante, E_Eventi.Reg_CancErogante, E_Eventi.Reg_DupErogante, E_Eventi.Reg_ModCollocamento, E_Eventi.Reg_STLibMatricola, E_Eventi.Reg_CopiaArchivi, E_Eventi.Reg_AzzeraDatiAP, E_Eventi.Reg_EliminaRisultati, E_Eventi.Reg_SbloccaChiusura, E_Eventi.Reg_SbloccoLU, E_Eventi.Reg_Forza_ST_Uff, E_Eventi.Reg_ForzaStoricoMens, E_Eventi.Reg_ForzaAzzAP, E_Eventi.Reg_ForzaImpSost
                    ' n1 is zero-padded to three digits, for example n1 = 7 gives "Erogante: 007".
                    stTesto = "Erogante: " & Format(n1, "000")
                Case E_Eventi.Reg_CreaPercipiente, E_Eventi.Reg_CancPercipiente, E_Eventi.Reg_EliminaCertificazioni, E_Eventi.Reg_Elimina730
                    ' n2 is padded to five digits, so n1 = 7 and n2 = 42 give "Erogante: 007 -
                    ' Percipiente: 00042".
                    stTesto = "Erogante: " & Format(n1, "000") & " - Percipiente: " & Format(n2, "00000")
                Case E_Eventi.Reg_ModPercipiente, E_Eventi.Reg_ModLibMatricola, E_Eventi.Reg_CreaProduzione, E_Eventi.Reg_InsPersonalizzato, E_Eventi.Reg_InserisciParcella, E_Eventi.Reg_DuplicaArchiviPerc, E_Eventi.Reg_ModificaPresenze, E_Eventi.Reg_ImportaPresenze
                    stTesto = "Erogante: " & Format(n1, "000") & " - Percipiente: " & Format(n2, "00000") & " " & stringa
                Case E_Eventi.Reg_ModTabella, E_Eventi.Reg_RipristinoArchivi, E_Eventi.Reg_InviaMailValidazione, E_Eventi.Reg_InviaMailEmissDoc, E_Eventi.Reg_GF_Errore, E_Eventi.Reg_GF_AttivitaSvolta, E_Eventi.Reg_GF_CreataFattura, E_Eventi.Reg_GF_Elimina_AttivitaSvolta, E_Eventi.Reg_GF_Elimina_VoceListinoPers
                    stTesto = stringa & " - Erogante: " & Format(n1, "000")
                Case E_Eventi.Reg_CreaUtente, E_Eventi.Reg_ModUtente, E_Eventi.Reg_CancUtente, E_Eventi.Reg_InsSelettivo, E_Eventi.Reg_StampaLU, E_Eventi.Reg_ModUNIEMENS, E_Eventi.Reg_ArchiviaLU, E_Eventi.Reg_ModificaAliquota, E_Eventi.Reg_ArchiviaModifiche, E_Eventi.Reg_RichiestaServizio, E_Eventi.Reg_ArchiviaTabPer, E_Eventi.Reg_BackupDBSQL, E_Eventi.Reg_CambioDBLavoro, E_Eventi.Reg_AggiornaDB, E_Eventi.Reg_IndiciDB
                    stTesto = stringa
                Case E_Eventi.Reg_DuplicaArchivi, E_Eventi.Reg_Storicizza, E_Eventi.Reg_Elaborazione, E_Eventi.Reg_SalvaF24, E_Eventi.Reg_EliminaF24, E_Eventi.Reg_CreaF24, E_Eventi.Reg_Inizializza, E_Eventi.Reg_ForzaDuplicheAuto, E_Eventi.Reg_ModificaSC, E_Eventi.Reg_CreaSC, E_Eventi.Reg_EliminaSC, E_Eventi.Reg_SostituisciSC, E_Eventi.Reg_ModificaPresenzeENPALS, E_Eventi.Reg_GenerazioneFileZip, E_Eventi.Reg_SbloccaPresenzeWEB, E_Eventi.Reg_BloccaPresenzeWEB, E_Eventi.Reg_CancellaIndirizziCessati, E_Eventi.Reg_ImportaDati770
                    stTesto = "Erogante: " & Format(n1, "000") & " " & stringa
            End Select

            ' The line break is added only when there is already detail text, so an empty detail
            ' does not start with a blank line.
            If Dettaglio <> "" Then Dettaglio = Dettaglio & vbCrLf

            ' The code 503 (Reg_GF_CreataFattura) falls in this range and gets the "Guida alla
            ' Fattura" prefix. The code 1001 does not and gets only "Versione programma: ".
            If Operazione >= 500 And Operazione < 600 Then
                Dettaglio = Dettaglio & "Guida alla Fattura - Versione programma: " & VersioneProgramma
            Else
                Dettaglio = Dettaglio & "Versione programma: " & VersioneProgramma
            End If

            ’1 => APWTMP, 2 => APWCud, 0 => APWCorrente
            Select Case DBLavoro
                ' Only these three exact names map to 0, 1 and 2. An empty or unknown DBLavoro is
                ' recorded as -1.
                Case "APWCORRENTE"
                    DBCodice = 0
                Case "APWTMP"
                    DBCodice = 1
                Case "APWCUD"
                    DBCodice = 2
                Case Else
                    DBCodice = -1
            End Select

            ' These seven values become @p0 to @p6 in this order. Reordering them changes which
            ' procedure parameter receives each value.
            EseguiRegistrazione(StConnection, IDUtente, Operazione, stTesto, IDProdotto, Dettaglio, errore, DBCodice)

        Catch ex As Exception
            ' Failures are shown and swallowed, so the caller continues as if the event had been
            ' logged.
            MsgBox(ex.Message & " - in RegistraEvento", vbOKOnly + vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the first overload, stringa is only cut to 200 characters, with no trailing space.
    ''' Dettaglio is never replaced by stringa, and no "Guida alla Fattura" prefix is added whatever
    ''' the code. DB is passed through as given.
    ''' </summary>
    Public Shared Sub RegistraEvento(ByVal Operazione As Integer, ByVal Connectionstring As String, ByVal IDUtente As Integer, ByVal IDProdotto As Integer, Optional ByVal stringa As String = "", Optional Dettaglio As String = "", Optional errore As Boolean = False, Optional VersioneProgramma As String = "", Optional DB As Integer = 0, Optional C1 As Integer = 0, Optional C2 As String = "")
        Try
            If Dettaglio <> "" Then Dettaglio = Dettaglio & vbCrLf
            Dettaglio = Dettaglio & "Versione programma: " & VersioneProgramma

            ' This call passes nine values, so C1 and C2 become @p7 and @p8 after the same seven
            ' leading values as the first overload.
            EseguiRegistrazione(Connectionstring, IDUtente, Operazione, Left(stringa, 200), IDProdotto, Dettaglio, errore, DB, C1, C2)

        Catch ex As Exception
            ' Errors here go through frmMsgBox rather than MsgBox and are likewise not rethrown.
            Dim frmMsg As New frmMsgBox
            frmMsg.Init(ex.Message & " - in RegistraEvento", MsgBoxStyle.Exclamation, "", False, 16.0F, True)
        End Try
    End Sub

    Private Shared Sub EseguiRegistrazione(ByVal StConnection As String, ByVal ParamArray Valori() As Object)
        Dim Nomi As New List(Of String)
        Using Cn As New SqlConnection(StConnection)
            Using Cmd As New SqlCommand()
                Cmd.Connection = Cn
                For i As Integer = 0 To Valori.Length - 1
                    Nomi.Add("@p" & i)
                    ' A Nothing value is sent as DBNull. AddWithValue infers the SQL type from the
                    ' .NET type of each value.
                    Cmd.Parameters.AddWithValue("@p" & i, If(Valori(i), CObj(DBNull.Value)))
                Next
                Cmd.CommandText = "EXEC IN_RegistroEventi " & String.Join(", ", Nomi)
                ' The connection is opened only after the command text is complete. Both Using
                ' blocks dispose the command and the connection even when ExecuteNonQuery throws.
                Cn.Open()
                Cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Class
