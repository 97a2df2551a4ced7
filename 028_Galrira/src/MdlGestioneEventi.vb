' Records audit events by building a call to the IN_RegistroEventi stored procedure as one SQL
' string and passing it to Operation.EseguiSQLNew. E_Eventi supplies the numeric codes.
' RegistraEvento uses the code to pick the description format, then appends the user, the detail,
' the error flag and the working-database index. MyInstr doubles the apostrophes in each piece of
' free text before it is placed between single quotes.
Imports System.Data.SqlClient

Module MdlGestioneEventi

#Region " Gestione degli eventi "

    ''' <summary>
    ''' Members without an explicit value continue from the previous member, so Reg_ModUtente is 16
    ''' and Reg_CambioDBLavoro is 237. The Case ranges in RegistraEvento are written against these
    ''' resulting numbers.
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
        Reg_ModUtente
        Reg_CancUtente
        Reg_ModCollocamento = 18
        Reg_ModLibMatricola
        Reg_STLibMatricola
        Reg_CreaProduzione
        Reg_DuplicaArchivi
        Reg_Storicizza
        Reg_Elaborazione
        Reg_SalvaF24
        Reg_EliminaF24
        Reg_CreaF24
        Reg_Inizializza
        Reg_InsSelettivo
        Reg_InsPersonalizzato
        Reg_StampaLU
        Reg_ModUNIEMENS
        Reg_ArchiviaLU
        Reg_ArchiviaTabPer = 48
        Reg_ForzaDuplicheAuto = 35
        Reg_ModificaAliquota
        Reg_ArchiviaModifiche
        Reg_EliminaCertificazioni
        Reg_ModificaSC
        Reg_CreaSC
        Reg_EliminaSC
        Reg_SostituisciSC

        Reg_CopiaArchivi = 225
        Reg_RipristinoArchivi
        Reg_BackupDBSQL
        Reg_DuplicaArchiviPerc
        Reg_AzzeraDatiAP
        Reg_EliminaRisultati = 231
        Reg_SbloccaChiusura
        Reg_SbloccoLU
        Reg_Forza_ST_Uff
        Reg_ForzaStoricoMens
        Reg_ForzaAzzAP

        Reg_CambioDBLavoro
        Reg_AggiornaDB

        'TimeSheet
        Reg_ModificaPresenze = 300
        Reg_ModificaPresenzeENPALS
        Reg_ImportaPresenze
        Reg_GenerazioneFileZip

        Reg_CancellaIndirizziCessati = 400
        Reg_ImportaDati770 = 401

        Reg_CUModCodDip = 402
        Reg_CUElimina

    End Enum


    Public Sub RegistraEvento(ByVal operazione As Long, Optional ByVal Erogante As Long = -1, Optional ByVal Percipiente As Long = -1, Optional ByVal stringa As String = "", Optional ByVal Dettaglio As String = "", Optional ByVal errore As Boolean = False, Optional ByVal cn As SqlConnection = Nothing)
        Dim SQL As String
        Dim strEr, strPer As String
        ' When cn is Nothing the command is created from sc_SisCalc.GlobGen. The later
        ' reassignment of cn does not change the connection the command uses.
        Dim cmd As SqlCommand = If(cn, sc_SisCalc.GlobGen).CreateCommand
        Try
            If cn Is Nothing Then
                cn = sc_SisCalc.GlobGen
            End If

            ' Erogante 5 becomes "005" and Percipiente 42 becomes "00042". The default -1 is
            ' formatted as "-001" and "-00001".
            strEr = Format(Erogante, "000")
            strPer = Format(Percipiente, "00000")
            SQL = "EXEC " & "IN_RegistroEventi "

            'aggiungo utente
            SQL = SQL & SistemaElaborazioneStart.GlobU.IDUtente & ", "
            'aggiungo l'evento
            SQL = SQL & operazione & ", "
            Select Case operazione

                Case 0
                    ' Only the first 200 characters of the message go into the description, with a
                    ' trailing space kept inside the quotes. Dettaglio is replaced by the full
                    ' message.
                    SQL = SQL & "'" & MyInstr(Left(stringa, 200), "'") & " '"
                    Dettaglio = stringa

                Case 1 To 3, 34
                    SQL = SQL & "''"

                Case 4 To 6, 11, 18, 20, 225 To 225, 229 To 236 ' N.B. dopo il 234 ci sono solo le verifiche
                    SQL = SQL & "'Erogante: " & strEr & "'"

                Case 7, 9, 38
                    SQL = SQL & "'Erogante: " & strEr & " - Percipiente: " & strPer & "'"

                Case 8, 19, 21, 30, 228, 300, 302
                    SQL = SQL & "'Erogante: " & strEr & " - Percipiente: " & strPer & " " & MyInstr(stringa, "'") & "'"
                Case 14, 226
                    SQL = SQL & "'" & MyInstr(stringa, "'") & " - Erogante: " & strEr & "'"

                Case 15 To 17, 29, 31 To 33, 36 To 37, 48, 227, 237 To 238
                    SQL = SQL & "'" & MyInstr(stringa, "'") & "'"

                Case 22 To 28, 35, 39 To 42, 301, 303, 400 To 403
                    SQL = SQL & "'Erogante: " & strEr & " " & MyInstr(stringa, "'") & "'"

            End Select
            ' CInt converts True to -1 and False to 0, so the error flag arrives as -1 or 0.
            SQL = SQL & ", " & 100 & ", '" & MyInstr(Dettaglio, "'") & "', " & CInt(errore)
            ' Only APWCORRENTE, APWTMP and APWCUD add a final argument (0, 1 and 2 respectively);
            ' any other DBLav value adds nothing.
            Select Case SistemaElaborazioneStart.GlobU.DBLav
                Case "APWCORRENTE"
                    SQL = SQL & ", 0"
                Case "APWTMP"
                    SQL = SQL & ", 1"
                Case "APWCUD"
                    SQL = SQL & ", 2"
            End Select
            Operation.EseguiSQLNew(SQL, cmd, True)

        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & _
                ") in procedure RegistraEvento of Modulo UtilDatabase")
        End Try


    End Sub

    ''' <summary>
    ''' Returns s with each occurrence of Carattere doubled, so l'a becomes l''a. An empty s returns
    ''' "", and so does Nothing, because VB compares Nothing as equal to "".
    ''' </summary>
    Public Function MyInstr(ByVal s As String, Optional ByVal Carattere As String = "'") As String
        Dim S3, S1 As String
        If s <> "" Then
            S1 = s
            S3 = InStrRev(S1, Carattere)

            Do While S3 <> 0
                ' The search runs from the right, and a copy is inserted before each match. The
                ' next search covers only the text to the left of that match, so the new pair is
                ' never found again. For "l'a", the match at 2 gives "l''a", and the search in "l"
                ' ends the loop.
                S1 = Left(S1, S3 - 1) & Carattere & Mid(S1, CInt(S3))
                S3 = S3 - 1
                S3 = InStrRev(Left(S1, S3), Carattere)
            Loop
        Else
            S1 = ""
        End If
        MyInstr = S1
    End Function

#End Region

End Module
