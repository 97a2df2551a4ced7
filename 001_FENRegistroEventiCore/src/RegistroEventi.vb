Imports FeniceUCCore.Utilità

''' <summary>
''' Writes one row to the event log by building an EXEC call to the stored procedure
''' IN_RegistroEventi. Exactly one SQL command is run per call, whichever overload is used.
''' </summary>
Public Class RegistroEventi

    ''' <summary>
    ''' The numeric values, not the names, are what get stored, and they are not consecutive.
    ''' Reg_ModOpzioniU is 34 even though it sits among the single digits. Renumbering an entry
    ''' changes which formatting branch it takes and the value written to the log.
    ''' </summary>
    Enum E_Eventi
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
        Reg_ForzaDuplicheAuto = 35
        Reg_ModificaAliquota = 36
        Reg_ArchiviaModifiche = 37
        Reg_EliminaCertificazioni = 38
        Reg_ModificaSC = 39
        Reg_CreaSC = 40
        Reg_EliminaSC = 41
        Reg_SistituisciSC = 42
        Reg_InserisciParcella = 43
        Reg_RichiestaServizio = 44
        Reg_Elimina730 = 47
        Reg_ArchiviaTabPer = 48

        Reg_ExportCIG = 51

        Reg_F24CovidAuto = 52

        Reg_ArchiviaGestDoc = 53
        Reg_ArchiviaExt = 54
        Reg_ArchiviaWEB = 55

        Reg_RiduciRegEve = 60
        Reg_PulisciRegEve = 61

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
        Reg_InviaMailGenerica = 244
        Reg_SbloccaLibroMatricola = 245
        Reg_CreaLoginE = 246
        Reg_EliminaLoginE = 247
        Reg_CreaLoginP = 248
        Reg_EliminaLoginP = 249
        Reg_ForzaSincronizzazione = 250

        Reg_ModificaPresenze = 300
        Reg_ModificaPresenzeENPALS = 301
        Reg_ImportaPresenze = 302
        Reg_GenerazioneFileZip = 303
        Reg_SbloccaPresenzeWEB = 304
        Reg_BloccaPresenzeWEB = 305
        Reg_SincronizzaAnagraficheWEB = 306
        Reg_SincronizzaPresenzeDaWEB = 307

        Reg_CancellaIndirizziCessati = 400
        Reg_ImportaDati770 = 401

        Reg_CUModCodDip = 402
        Reg_CUElimina = 403
        Reg_CUModifica = 404
        Reg_CUModificaCodFis = 405

        Reg_GF_Errore = 500
        Reg_GF_AttivitaSvolta = 501
        Reg_GF_Attivita = 502
        Reg_GF_CreataFattura = 503
        Reg_GF_RegistratoCliente = 504
        Reg_GF_Elimina_AttivitaSvolta = 505
        Reg_GF_Elimina_VoceListinoStand = 506
        Reg_GF_Elimina_VoceListinoPers = 507

        ''' <summary>
        ''' Values 500 to 599 (the Reg_GF_ entries and Reg_MON_EliminaAttivita) are picked out by a
        ''' range test in RegistraEvento to get a different detail prefix.
        ''' </summary>
        Reg_MON_EliminaAttivita = 550

        'FENApp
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
    ''' The overload is chosen by the type of the second argument: an Integer IDUtente selects this
    ''' one, a String connection string selects the other. Arguments reach the procedure in this
    ''' order: user, event, description, product, detail, errore, DBTipo.
    ''' </summary>
    Public Shared Sub RegistraEvento(ByVal IDEvento As Integer, ByVal IDUtente As Integer, ByVal IDProdotto As Integer,
                                     ByVal Connectionstring As String, Optional ByVal DBTipo As Integer = -1, Optional ByVal n1 As Integer = -1, Optional ByVal n2 As Integer = -1,
                                     Optional ByVal s1 As String = "", Optional ByVal s2 As String = "", Optional ByVal stringa As String = "", Optional ByVal Dettaglio As String = "",
                                     Optional ByVal VersioneProgramma As String = "", Optional ByVal errore As Boolean = False)
        Try
            Dim Comando As String

            Comando = "EXEC IN_RegistroEventi "
            Comando = Comando & IDUtente & ", "
            Comando = Comando & IDEvento & ", "

            ' IDEvento is an Integer compared against enum values. A number with no matching Case
            ' falls to Case Else.
            Select Case IDEvento
                Case E_Eventi.Reg_ErrGenerico, E_Eventi.Reg_SincronizzaArch, E_Eventi.Reg_SincronizzaAnagraficheWEB, E_Eventi.Reg_SincronizzaPresenzeDaWEB, E_Eventi.Reg_GF_Elimina_VoceListinoStand
                    ' The description is cut to 200 characters, and a space is left before the
                    ' closing quote.
                    Comando = Comando & "'" & MyInstr(Left(stringa, 200)) & " '"
                    ' The caller's Dettaglio is discarded and replaced by the full, untruncated
                    ' stringa, so text past 200 characters still reaches the detail column.
                    Dettaglio = stringa
                Case E_Eventi.Reg_Avvio, E_Eventi.Reg_Chiudi, E_Eventi.Reg_ModOpzioni, E_Eventi.Reg_ModOpzioniU, E_Eventi.Reg_GF_Attivita, E_Eventi.Reg_GF_RegistratoCliente
                    Comando = Comando & "''"

                Case E_Eventi.Reg_CreaErogante, E_Eventi.Reg_ModErogante, E_Eventi.Reg_CancErogante, E_Eventi.Reg_DupErogante, E_Eventi.Reg_ModCollocamento, E_Eventi.Reg_STLibMatricola, E_Eventi.Reg_CopiaArchivi, E_Eventi.Reg_AzzeraDatiAP, E_Eventi.Reg_EliminaRisultati, E_Eventi.Reg_SbloccaChiusura, E_Eventi.Reg_SbloccoLU, E_Eventi.Reg_Forza_ST_Uff, E_Eventi.Reg_ForzaStoricoMens, E_Eventi.Reg_ForzaAzzAP, E_Eventi.Reg_ForzaImpSost, E_Eventi.Reg_SbloccaLibroMatricola
                    ' Format pads to three digits, so n1 = 7 gives "Erogante: 007". With the
                    ' default n1 = -1 it gives "-001".
                    Comando = Comando & "'Erogante: " & Format(n1, "000") & "'"
                Case E_Eventi.Reg_CreaPercipiente, E_Eventi.Reg_CancPercipiente, E_Eventi.Reg_EliminaCertificazioni, E_Eventi.Reg_Elimina730
                    ' n2 is padded to five digits. For example, n1 = 3 and n2 = 42 give "Erogante:
                    ' 003 - Percipiente: 00042".
                    Comando = Comando & "'Erogante: " & Format(n1, "000") & " - Percipiente: " & Format(n2, "00000") & "'"
                Case E_Eventi.Reg_ModPercipiente, E_Eventi.Reg_ModLibMatricola, E_Eventi.Reg_CreaProduzione, E_Eventi.Reg_InsPersonalizzato, E_Eventi.Reg_InserisciParcella, E_Eventi.Reg_DuplicaArchiviPerc, E_Eventi.Reg_ModificaPresenze, E_Eventi.Reg_ImportaPresenze
                    Comando = Comando & "'Erogante: " & Format(n1, "000") & " - Percipiente: " & Format(n2, "00000") & " " & MyInstr(stringa) & "'"
                Case E_Eventi.Reg_ModTabella, E_Eventi.Reg_InviaMailValidazione, E_Eventi.Reg_InviaMailEmissDoc, E_Eventi.Reg_CreaLoginE, E_Eventi.Reg_EliminaLoginE, E_Eventi.Reg_CreaLoginP, E_Eventi.Reg_EliminaLoginP, E_Eventi.Reg_ForzaSincronizzazione, E_Eventi.Reg_GF_Errore, E_Eventi.Reg_GF_AttivitaSvolta, E_Eventi.Reg_GF_CreataFattura, E_Eventi.Reg_GF_Elimina_AttivitaSvolta, E_Eventi.Reg_GF_Elimina_VoceListinoPers
                    Comando = Comando & "'"
                    ' When stringa is non-empty it is put in front, so "Rif" with n1 = 12 gives
                    ' "Rif - Erogante: 012". An empty stringa gives just "Erogante: 012".
                    If stringa <> String.Empty Then
                        Comando = Comando & MyInstr(stringa) & " - "
                    End If
                    Comando = Comando & "Erogante: " & Format(n1, "000") & "'"
                Case E_Eventi.Reg_CreaUtente, E_Eventi.Reg_ModUtente, E_Eventi.Reg_CancUtente, E_Eventi.Reg_InsSelettivo, E_Eventi.Reg_StampaLU, E_Eventi.Reg_ModUNIEMENS, E_Eventi.Reg_ArchiviaLU, E_Eventi.Reg_ModificaAliquota, E_Eventi.Reg_ArchiviaModifiche, E_Eventi.Reg_RichiestaServizio, E_Eventi.Reg_ArchiviaTabPer, E_Eventi.Reg_RipristinoArchivi, E_Eventi.Reg_BackupDBSQL, E_Eventi.Reg_CambioDBLavoro, E_Eventi.Reg_AggiornaDB, E_Eventi.Reg_IndiciDB
                    Comando = Comando & "'" & MyInstr(stringa) & "'"
                Case E_Eventi.Reg_DuplicaArchivi, E_Eventi.Reg_Storicizza, E_Eventi.Reg_Elaborazione, E_Eventi.Reg_SalvaF24, E_Eventi.Reg_EliminaF24, E_Eventi.Reg_CreaF24, E_Eventi.Reg_Inizializza, E_Eventi.Reg_ForzaDuplicheAuto, E_Eventi.Reg_ModificaSC, E_Eventi.Reg_CreaSC, E_Eventi.Reg_EliminaSC, E_Eventi.Reg_ModificaPresenzeENPALS, E_Eventi.Reg_GenerazioneFileZip, E_Eventi.Reg_SbloccaPresenzeWEB, E_Eventi.Reg_BloccaPresenzeWEB, E_Eventi.Reg_CancellaIndirizziCessati, E_Eventi.Reg_ImportaDati770
                    Comando = Comando & "'Erogante: " & Format(n1, "000") & " " & MyInstr(stringa) & "'"
                ' Unlisted event numbers get the truncated description without the trailing space,
                ' and their Dettaglio is kept.
                Case Else
                    Comando = Comando & "'" & MyInstr(Left(stringa, 200)) & "'"
            End Select

            ' The line break is added only when there is prior detail, so an empty Dettaglio does
            ' not start with a blank line.
            If Dettaglio <> "" Then
                Dettaglio = Dettaglio & vbCrLf
            End If

            ' And is used on two Integer comparisons here, so both sides are always evaluated. The
            ' result is the same as a short-circuit test.
            If IDEvento >= 500 And IDEvento < 600 Then
                Dettaglio = Dettaglio & "Guida alla Fattura - Versione programma: " & VersioneProgramma
            Else
                Dettaglio = Dettaglio & "Versione programma: " & VersioneProgramma
            End If

            ' The Boolean errore is concatenated as its text form "True" or "False". The detail
            ' text goes through MyInstr and is wrapped in quotes like the description.
            Comando = Comando & ", " & IDProdotto & ", '" & MyInstr(Dettaglio) & "', " & errore
            Comando = Comando & ", " & DBTipo


            ' Runs the finished command against the given connection string. The empty third
            ' argument is passed as it stands.
            RenvoLin.UtilDatabase.EseguiSQL(Comando, Connectionstring, "")
        Catch ex As Exception
            ' Any failure in building or running the command is shown in a message box and not
            ' rethrown. The caller cannot tell that the event went unrecorded.
            MsgBox(ex.Message & " - in RegistraEvento", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the first overload, the description is never formatted per event, and DB defaults to
    ''' 0 rather than -1. Two extra values, C1 and C2, are appended, so the procedure receives nine
    ''' arguments instead of seven.
    ''' </summary>
    Public Shared Sub RegistraEvento(ByVal IDEvento As Integer, ByVal Connectionstring As String, ByVal IDUtente As Integer,
                                     ByVal IDProdotto As Integer, Optional ByVal stringa As String = "", Optional ByVal Dettaglio As String = "", Optional ByVal errore As Boolean = False,
                                     Optional ByVal VersioneProgramma As String = "", Optional ByVal DB As Integer = 0, Optional ByVal C1 As Integer = 0, Optional C2 As String = "")

        Dim Comando As String

        Try

            Comando = "EXEC IN_RegistroEventi " & IDUtente & ", "
            Comando = Comando & IDEvento & ", "
            ' Every event type is treated the same: the description is truncated to 200 characters
            ' and quoted. Any Erogante or Percipiente text must be built by the caller.
            Comando = Comando & "'" & MyInstr(Left(stringa, 200)) & "'"
            Comando = Comando & ", " & IDProdotto & ", '"


            ' Same separator rule as the first overload. This overload has no 500–599 prefix, so
            ' log events get only "Versione programma:".
            If Dettaglio <> "" Then
                Dettaglio = Dettaglio & vbCrLf
            End If
            Dettaglio = Dettaglio & "Versione programma: " & VersioneProgramma

            ' The order after the product (detail, errore, DB, C1, C2) must match the procedure's
            ' parameter order, because the arguments are positional.
            Comando = Comando & MyInstr(Dettaglio) & "', " & errore
            Comando = Comando & ", " & DB

            Comando = Comando & ", " & C1
            ' C2 is quoted as a string, while C1 is written as a bare number.
            Comando = Comando & ", '" & MyInstr(C2) & "'"

            RenvoLin.UtilDatabase.EseguiSQL(Comando, Connectionstring, "")
        Catch ex As Exception
            ' Errors are reported through frmMsgBox instead of MsgBox, with the same message text.
            ' As in the first overload, they are swallowed after display.
            Call New FeniceUCCore.frmMsgBox().Init(ex.Message & " - in RegistraEvento", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")

        End Try
    End Sub

End Class
