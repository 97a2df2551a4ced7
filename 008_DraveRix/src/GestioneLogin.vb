' Manages web-portal logins (DUtentis) and portal document visibility in the archive database
' reached through APWARCH1Context, with each routine opening its own context and saving its
' changes before returning. A login row links a tax code (Cofi), a login email and the payer's
' PiCf. The creation routines first search for rows that clash and turn the first match into an
' outcome code: 1 account present, 2 missing email, 3 invalid email, 4 tax code on another mail, 5
' mail on another tax code. Bulk creation writes those outcomes as rows of temporary print type
' 41, while the single-record routines show a message window and log events 246 to 250. Every
' routine except the bulk creation catches exceptions and shows them instead of rethrowing.
Imports System.Linq.Expressions
Imports SyriVio.Models
Imports APWEntityARCH
Imports APWEntityARCH.Models
Imports C1.Win.Input
Imports FeniceUCCore
Imports FENRegistroEventiCore
Imports Microsoft.EntityFrameworkCore

Public Module GestioneLogin

    ''' <summary>
    ''' Withdraws from the portal every archived document of the payer that is still visible. Rows
    ''' are kept, not deleted: VisibilitaPortale becomes False and Stato becomes 0. Nothing changes
    ''' unless the user answers Yes.
    ''' </summary>
    Public Sub EliminazioneDocumentiWEB(ByVal CodErogante As Integer, ByVal ConnStringARCH As String)
        Try
            If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio("Si conferma l'eliminazione di tutti i documenti dell'erogante selezionato dal portale WEB?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Archiviazione documentale", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then
                ''------ARCHIVIAZIONE-------------------------------------------------------------------------------------------------------------
                Using DB As New APWARCH1Context(ConnStringARCH)
                    ' The query is deferred and runs when the For Each enumerates it. The entities
                    ' it returns are tracked, so the edits made in the loop are written by the
                    ' single SaveChanges below.
                    Dim LstDocWeb = From x In DB.DArchiviaziones
                                    Where x.CodErogante.Equals(CodErogante) And x.VisibilitaPortale.Equals(True)
                    For Each DocUtente In LstDocWeb
                        DocUtente.VisibilitaPortale = False
                        ' Stato 0 is the same value that ForzaSincronizzazioneUtente writes on
                        ' login rows.
                        DocUtente.Stato = 0
                    Next
                    DB.SaveChanges()
                End Using
                ''------ARCHIVIAZIONE-------------------------------------------------------------------------------------------------------------
            End If
        Catch ex As Exception
            ' The exception is only shown, not rethrown. If it comes before or during SaveChanges,
            ' the context is disposed and no edit is written.
            GestioneMessaggi.FinestraMessaggio(ex.Message & " in EliminaDocumentiWEB of Gestione_Login", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every login row carrying this payer code. This includes payee logins, because the
    ''' creation routines store the payer's code in CodErogante for those too.
    ''' </summary>
    Public Sub EliminazioneMassivaLogin(ByVal CodErogante As Integer, ByVal ConnStringARCH As String)
        Try
            If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio("Si conferma l'eliminazione di tutte le Login dell'erogante selezionato?" & vbCrLf & vbCrLf & "Verranno eliminate tutte le Login dell'erogante e dei percipienti collegati.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Archiviazione documentale", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then
                ''------ARCHIVIAZIONE-------------------------------------------------------------------------------------------------------------
                Using DB As New APWARCH1Context(ConnStringARCH)
                    Dim ListaDaCanc = From x In DB.DUtentis
                                      Where x.CodErogante.Equals(CodErogante)

                    ' RemoveRange enumerates the query, loading the matching rows and marking them
                    ' Deleted. SaveChanges then issues the deletes. An empty match saves nothing.
                    DB.RemoveRange(ListaDaCanc)
                    DB.SaveChanges()
                End Using
                ''------ARCHIVIAZIONE-------------------------------------------------------------------------------------------------------------
            End If
        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio(ex.Message & " in EliminazioneMassivaLogin of Gestione_Login", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Tries every pairing of the given payer codes with the given payee codes. For example, 2
    ''' payers and 3 payees give 6 lookups. A pairing whose payee is not found is skipped silently.
    ''' A login is created when no row clashes and the email is valid; otherwise the outcome becomes
    ''' a print row.
    ''' </summary>
    Public Sub CreaLoginEMAIL_Lista(ByVal ElencoErog As List(Of Integer), ByVal ElencoPerc As List(Of Integer),
                                    ByVal ConnStringLav As String, ByVal ConnStringGEN As String, ByVal ConnStringARCH As String, ByVal IDUtente As Integer)
        Dim Nome As String = String.Empty
        Dim COFI As String = String.Empty
        Dim PIVA As String = String.Empty
        Dim IndirEmailtext As String = String.Empty
        Dim NomePercipiente As String = String.Empty
        ' Once any pairing hits a clash or a bad email, this flag stays True for the rest of the
        ' run and suppresses the final success message.
        Dim ErrEMail As Boolean = False

        Dim ClsStamp As New ClsStampeTemporanee(ConnStringGEN, IDUtente)
        Dim ElencoStp As New List(Of Integer) From {41}
        ' Delete is called for print type 41 before the loops, which then insert rows of that same
        ' type.
        ClsStamp.Delete(ElencoStp, 0)

        Using DBLav As New SyriVio.APWCORRENTEContext(ConnStringLav)

            For Each CodErog In ElencoErog

                ' Find looks up by primary key and returns Nothing when the payer is missing. In
                ' that case the label is only the padded code, e.g. 7 gives "007 - ", and PIVA is
                ' empty.
                Dim Erogante = DBLav.GAnaErogs.Find(CodErog)
                If Not IsNothing(Erogante) Then
                    Nome = Format(CodErog, "000") & " - " & Nz(Erogante.Rags, String.Empty, True)
                    PIVA = Nz(Erogante.PiCf, String.Empty, True)
                Else
                    Nome = Format(CodErog, "000") & " - "
                    PIVA = String.Empty
                End If

                For Each CodPerc In ElencoPerc

                    Dim Percip = DBLav.ZAnaDps.FirstOrDefault(Function(x) x.CodErogante.Equals(CodErog) And x.CodDipendente.Equals(CodPerc))
                    If Not IsNothing(Percip) Then
                        COFI = Nz(Percip.Cofi, String.Empty, True)
                        ' The email comes from field S01, lowercased and trimmed, so it can be
                        ' compared with the lowercased Login in the query below.
                        IndirEmailtext = LCase(Trim(Nz(Percip.S01, String.Empty, True)))
                        NomePercipiente = Trim(Nz(Percip.Cogd, String.Empty, True) & " " & Nz(Percip.Nomd, String.Empty, True))

                        ''------ARCHIVIAZIONE-------------------------------------------------------------------------------------------------------------
                        Using DB As New APWARCH1Context(ConnStringARCH)
                            Dim LoginPercipiente As String = String.Empty
                            Dim ErrorePercipiente As String = String.Empty


                            ' The clash search covers only logins with the same payer PiCf. A row
                            ' matches on the same tax code or on the same email. For example, with
                            ' PIVA "X", COFI "A" and mail "a@b", a row (X, A, c@d) matches through
                            ' Cofi.
                            Dim ListaApwweb = DB.DUtentis.Where(Function(x) x.PiCf.Equals(PIVA) And (x.Cofi.Equals(COFI) Or x.Login.ToLower.Equals(IndirEmailtext))).ToList

                            If ListaApwweb.Count > 0 Then
                                ErrEMail = True
                                ' Only the first matching row is classified. Both fields equal
                                ' gives outcome 1; otherwise a shared tax code gives 4 and a
                                ' shared email gives 5.
                                If COFI = Nz(ListaApwweb(0).Cofi, String.Empty, True) And IndirEmailtext = Nz(ListaApwweb(0).Login, String.Empty, True) Then
                                    LoginPercipiente = "Account già presente!"
                                    ErrorePercipiente = "1"
                                ElseIf (COFI = Nz(ListaApwweb(0).Cofi, String.Empty, True)) Then
                                    LoginPercipiente = "Codice fiscale già associato alla mail: " & Nz(ListaApwweb(0).Login, String.Empty, True)
                                    ErrorePercipiente = "4"
                                ElseIf IndirEmailtext = Nz(ListaApwweb(0).Login, String.Empty, True) Then
                                    LoginPercipiente = "Mail già associata al codice fiscale: " & Nz(ListaApwweb(0).Cofi, String.Empty, True)
                                    ErrorePercipiente = "5"
                                End If

                                Dim ErroreLista = New List(Of String)(New String() {ErrorePercipiente})
                                ' Print row layout: payee name, tax code, email, outcome text, an
                                ' empty field, and the payer label with its CF. The error code
                                ' goes in its own list.
                                Dim ElencoStringheLista = New List(Of String)(New String() {NomePercipiente, COFI, IndirEmailtext, LoginPercipiente, String.Empty, Nome & " - CF: " & PIVA})
                                ' New Double(0) {} is a one-element array, so the numeric list
                                ' holds a single 0.
                                Dim Lista2 = New List(Of Double)(New Double(0) {})

                                ClsStamp.InserisciRecord(CodErog, CodPerc, 41, 0, ErroreLista, ElencoStringheLista, Lista2, Nothing)
                            Else

                                Dim Utente As DUtenti
                                If New GestioneInput().EmailValida(IndirEmailtext) = True Then
                                    ' Password is the first 15 characters of a new Guid's text,
                                    ' i.e. 8 hex digits, a dash, 4 hex digits, a dash and one more
                                    ' hex digit. CambioPwd and DaVerificare start True.
                                    ' Erogante?.Rags covers a payer that was not found.
                                    Utente = New DUtenti With {.Login = MyInstr(IndirEmailtext),
                                                                                         .CodErogante = CodErog,
                                                                                         .Cofi = MyInstr(COFI),
                                                                                         .Password = Left(Guid.NewGuid().ToString(), 15),
                                                                                         .CoNo = MyInstr(NomePercipiente),
                                                                                         .CambioPwd = True,
                                                                                         .DaVerificare = True,
                                                                                         .Rags = MyInstr(Nz(Erogante?.Rags, String.Empty, True)),
                                                                                         .PiCf = PIVA
                                            }
                                    DB.DUtentis.Add(Utente)
                                    DB.SaveChanges()
                                Else
                                    ErrEMail = True
                                    ' An empty email gives outcome 2; a non-empty one that
                                    ' EmailValida rejects gives 3.
                                    If IndirEmailtext = String.Empty Then
                                        LoginPercipiente = "Indirizzo email non presente!"
                                        ErrorePercipiente = "2"
                                    Else
                                        LoginPercipiente = "Indirizzo email non valido!"
                                        ErrorePercipiente = "3"
                                    End If

                                    Dim ErroreLista = New List(Of String)(New String() {ErrorePercipiente})
                                    ' Same layout as the clash row, but the payer label has no " -
                                    ' CF: " suffix.
                                    Dim ElencoStringheLista = New List(Of String)(New String() {NomePercipiente, COFI, IndirEmailtext, LoginPercipiente, String.Empty, Nome})
                                    Dim Lista2 = New List(Of Double)(New Double(0) {})

                                    ClsStamp.InserisciRecord(CodErog, CodPerc, 41, 0, ErroreLista, ElencoStringheLista, Lista2, Nothing)
                                End If
                            End If
                        End Using
                        ''------ARCHIVIAZIONE-------------------------------------------------------------------------------------------------------------
                    End If
                Next
            Next
        End Using

        ' The success message also appears when no payee was found at all, since the flag is set
        ' only by clashes or bad emails.
        If Not ErrEMail Then
            GestioneMessaggi.FinestraMessaggio("Login create con successo.", MsgBoxStyle.Information, "", 0, 14.0F, True, False, "", "", "", "", "")
        End If

    End Sub

    ''' <summary>
    ''' Resets Stato to 0 on logins still flagged DaVerificare, selected by up to three filters that
    ''' can all apply in one call. It acts only when PresenzaDB reports the archive database. With
    ''' every optional argument at its default, no row changes, yet the message and the event still
    ''' occur.
    ''' </summary>
    Public Sub ForzaSincronizzazioneUtente(ByVal ConnStringGEN As String, ByVal ConnStringARCH As String, ByVal IDUtente As Integer,
                                           Optional ByVal CodErogante As Integer = 0, Optional ByVal PiCf As String = "", Optional ByVal Email As String = "", Optional ByVal msg As Boolean = True)
        Dim ClDB As New clsDB()
        Dim ListaUtenti As List(Of DUtenti)
        Try
            If ClDB.PresenzaDB("APWARCH1", ConnStringGEN) Then
                Using DB As New APWARCH1Context(ConnStringARCH)
                    ' With a code given, PiCf is compared with Cofi. This selects the payer's own
                    ' login, which CreaLoginEMAIL_Singolo_E creates with Cofi equal to PiCf.
                    If PiCf <> String.Empty And CodErogante <> 0 Then
                        ListaUtenti = (From x As DUtenti In DB.DUtentis
                                       Where x.CodErogante.Equals(CodErogante) And x.Cofi.Equals(PiCf) And x.DaVerificare).ToList
                        For Each Utente In ListaUtenti
                            Utente.Stato = 0
                        Next
                    End If

                    ' Without PiCf, the filter takes the payer's logins whose PiCf differs from
                    ' Cofi, which are the payee logins as the creation routines build them.
                    If PiCf = String.Empty And CodErogante <> 0 Then
                        ListaUtenti = (From x As DUtenti In DB.DUtentis
                                       Where x.CodErogante.Equals(CodErogante) And x.PiCf <> x.Cofi And x.DaVerificare).ToList
                        For Each Utente In ListaUtenti
                            Utente.Stato = 0
                        Next
                    End If

                    ' The email filter ignores CodErogante and compares both sides lowercased.
                    If Email <> String.Empty Then
                        ListaUtenti = (From x As DUtenti In DB.DUtentis
                                       Where x.Login.ToLower.Equals(Email.ToLower) And x.DaVerificare).ToList
                        For Each Utente In ListaUtenti
                            Utente.Stato = 0
                        Next
                    End If

                    DB.SaveChanges()
                End Using
                If msg Then GestioneMessaggi.FinestraMessaggio("Invio mail di validazione avvenuto con successo.", MsgBoxStyle.Information, "", 0, 14.0F, True, False, "", "", "", "", "")
                ' Event 250 records the Email argument even when it is empty.
                RegistroEventi.RegistraEvento(250, IDUtente, 100, ConnStringGEN, -1, -1, -1, "", "", "Login: " & Email, "", "", False)
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "ForzaSincronizzazioneUtente")
        End Try
    End Sub

    ''' <summary>
    ''' Returns warning lines describing clashes for a tax code and email pair. An empty result
    ''' means no clash, the archive database is absent, or an error was shown. Tipologia "E"
    ''' searches by email only, "P" by tax code or email, and any other value leaves the list empty.
    ''' </summary>
    Public Function VerificaSituazioneLogin(ByVal CodFisc As String, ByVal Email As String, ByVal Tipologia As String,
                                             ByVal ConnStringGEN As String, ByVal ConnStringARCH As String) As String
        Dim ContCofi As Integer = 0
        Dim ContPiva As Integer = 0
        Dim ContLogin As Integer = 0

        Dim MessaggioCofi As String = String.Empty
        Dim MessaggioPiva As String = String.Empty
        Dim MessaggioLogin As String = String.Empty
        Dim ClDB As New clsDB()

        Try
            If ClDB.PresenzaDB("APWARCH1", ConnStringGEN) Then
                Using DB As New APWARCH1Context(ConnStringARCH)
                    Dim ListaApwweb = New List(Of DUtenti)
                    Select Case Tipologia
                        Case "E"
                            ListaApwweb = (From x In DB.DUtentis Where x.Login.ToLower.Equals(Email.ToLower)).ToList
                        Case "P"
                            ListaApwweb = (From x In DB.DUtentis Where x.Cofi.Equals(CodFisc) Or x.Login.ToLower.Equals(Email.ToLower)).ToList
                    End Select

                    ' Each row lands in one bucket, compared case-insensitively: both fields equal
                    ' go to ContCofi, only the tax code to ContPiva, only the email to ContLogin.
                    ' For example, CodFisc "A", Email "m" and rows (A,m), (A,n), (B,m) give 1, 1,
                    ' 1, so all three messages are returned.
                    For Each UtenteApwWeb As DUtenti In ListaApwweb
                        If LCase(CodFisc) = LCase(Nz(UtenteApwWeb.Cofi, "", True)) And LCase(Email) = LCase(Nz(UtenteApwWeb.Login, "", True)) Then
                            ContCofi += 1
                        ElseIf LCase(CodFisc) = LCase(Nz(UtenteApwWeb.Cofi, "", True)) Then
                            ContPiva += 1
                        ElseIf LCase(Email) = LCase(Nz(UtenteApwWeb.Login, "", True)) Then
                            ContLogin += 1
                        End If
                    Next
                End Using

                ' 0 gives no text, 1 gives the singular message, and more give the plural with the
                ' count. The first two messages end in vbCrLf so the lines stack.
                Select Case ContCofi
                    Case 0
                        MessaggioCofi = String.Empty
                    Case 1
                        MessaggioCofi = "Account già presente!" & vbCrLf
                    Case Else
                        MessaggioCofi = "Account già presente. Sono state rilevate " & ContCofi & " occorrenze!" & vbCrLf
                End Select

                Select Case ContPiva
                    Case 0
                        MessaggioPiva = String.Empty
                    Case 1
                        MessaggioPiva = "Codice fiscale già associato a un altro indirizzo mail!" & vbCrLf
                    Case Else
                        MessaggioPiva = "Codice fiscale già associato ad altri indirizzi mail. Sono state rilevate " & ContPiva & " occorrenze!" & vbCrLf
                End Select

                Select Case ContLogin
                    Case 0
                        MessaggioLogin = String.Empty
                    Case 1
                        MessaggioLogin = "Indirizzo mail già associato a un altro codice fiscale!"
                    Case Else
                        MessaggioLogin = "Indirizzo mail già associato ad altri codici fiscali. Sono state rilevate " & ContLogin & " occorrenze!"
                End Select
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "VerificaSituazioneLogin")
        End Try

        ' The locals start empty, so this returns text even after an exception, holding whatever
        ' was set before it.
        Return MessaggioCofi & MessaggioPiva & MessaggioLogin
    End Function

    ''' <summary>
    ''' Creates the payer's own login, with Cofi set to the payer's PiCf.
    ''' EliminaLoginEMAIL_Singolo_E and the first filter of ForzaSincronizzazioneUtente depend on
    ''' Cofi and PiCf being equal. Nothing happens if the payer record is not loaded.
    ''' </summary>
    Public Sub CreaLoginEMAIL_Singolo_E(ByVal CodErogante As Integer, ByVal IndirizzoMail As String, ByVal ConnStringLav As String, ByVal ConnStringGen As String, ByVal ConnStringARCH As String, ByVal IDUtente As Integer)
        Dim COFI As String = String.Empty
        Dim Nome As String = String.Empty
        Dim IndirEmailtext As String = String.Empty
        Dim PIVA As String = String.Empty
        Dim Risultato As Integer = 0
        Dim MsgErrore As String = String.Empty

        Dim MyClsAnaErog As New clsAnagraficaErogante(ConnStringLav, "")

        Try
            Dim RecordErogante = MyClsAnaErog.CaricaErogante(CodErogante)
            Using DB As New APWARCH1Context(ConnStringARCH)
                If Not IsNothing(RecordErogante) Then
                    PIVA = Nz(RecordErogante.PiCf, "", True)
                    COFI = PIVA

                    IndirEmailtext = LCase(Trim(IndirizzoMail))
                    If New GestioneInput().EmailValida(IndirEmailtext) Then
                        Nome = Nz(RecordErogante.Rags, "", True)
                        ' The match requires the same PiCf and an identical email. The first row
                        ' then gives outcome 1 when its Cofi also equals the payer code, and 5
                        ' otherwise.
                        Dim ListaApwweb = From x In DB.DUtentis Where x.PiCf.Equals(PIVA) And x.Login.Equals(IndirEmailtext)

                        If ListaApwweb.Any Then
                            If COFI = Nz(ListaApwweb(0).Cofi, "", True) And IndirEmailtext = Nz(ListaApwweb(0).Login, "", True) Then
                                Risultato = 1
                                MsgErrore = "Account già presente!"
                            ElseIf IndirEmailtext = Nz(ListaApwweb(0).Login, "", True) Then
                                Risultato = 5
                                MsgErrore = "Mail già associata al codice fiscale: " & Nz(ListaApwweb(0).Cofi, "", True)
                            End If
                        End If
                    Else
                        If IndirEmailtext = String.Empty Then
                            Risultato = 2
                            MsgErrore = "Indirizzo email non presente!"
                        Else
                            Risultato = 3
                            MsgErrore = "Indirizzo email non valido!"
                        End If
                    End If

                    ' The reachable values are 0, 1, 2, 3 and 5, so Case Else handles only 0: no
                    ' clash and a valid email.
                    Select Case Risultato
                        Case -1
                        Case 1, 2, 3, 5
                            GestioneMessaggi.FinestraMessaggio(MsgErrore, MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
                        Case Else
                            Dim NewUtente As New DUtenti
                            With NewUtente
                                .Login = IndirEmailtext
                                .CodErogante = CodErogante
                                .Cofi = COFI
                                ' Unlike bulk creation, this login is stored with an empty
                                ' password.
                                .Password = String.Empty
                                .CoNo = Nome
                                .CambioPwd = True
                                .DaVerificare = True
                                .Rags = Nome
                                .PiCf = PIVA
                            End With
                            ''------ARCHIVIAZIONE-------------------------------------------------------------------------------------------------------------
                            DB.DUtentis.Add(NewUtente)
                            DB.SaveChanges()
                            GestioneMessaggi.FinestraMessaggio("Login creata con successo.", MsgBoxStyle.Information, "", 0, 14.0F, True, False, "", "", "", "", "")
                            RegistroEventi.RegistraEvento(246, IDUtente, 100, ConnStringGen, -1, CodErogante, -1, "", "", "Email: " & IndirEmailtext, "", "", False)

                    End Select
                End If
            End Using
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CreaLoginEMAIL_Singolo_E")
        End Try
    End Sub

    ''' <summary>
    ''' Creates a payee's login after a clash search across all payers, by tax code or exact email.
    ''' Outcome 4 lets the user replace the existing login; declining sets -1, which ends the
    ''' routine silently.
    ''' </summary>
    Public Sub CreaLoginEMAIL_Singolo_P(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal IndirizzoMail As String, ByVal ConnStringLav As String, ByVal ConnStringGen As String, ByVal ConnStringARCH As String, ByVal IDUtente As Integer)
        Dim COFI As String = String.Empty
        Dim Nome As String = String.Empty
        Dim IndirEmailtext As String = String.Empty
        Dim PIVA As String = String.Empty
        Dim RagsErogante As String = String.Empty
        Dim Risultato As Integer
        Dim MsgErrore As String = String.Empty

        Dim MyClsAnaPerc As New clsAnagraficaPercipiente(ConnStringLav, "")
        Dim MyClsAnaErog As New clsAnagraficaErogante(ConnStringLav, "")

        Try
            ' A missing payer leaves RagsErogante and PIVA empty, but the routine still goes on.
            Dim RecordErogante = MyClsAnaErog.CaricaErogante(CodErogante)
            If Not IsNothing(RecordErogante) Then
                RagsErogante = Nz(RecordErogante.Rags, "", True)
                PIVA = Nz(RecordErogante.PiCf, "", True)
            End If

            Using DB As New APWARCH1Context(ConnStringARCH)
                Dim Percipiente = MyClsAnaPerc.CaricaPercipiente(CodErogante, CodPercipiente)
                If Not IsNothing(Percipiente) Then
                    COFI = Nz(Percipiente.Cofi, "", True)
                    IndirEmailtext = LCase(Trim(IndirizzoMail))
                    Nome = Trim(Nz(Percipiente.Cogd, "", True) & " " & Nz(Percipiente.Nomd, "", True))
                    ' ToList runs the query once, so Item(0) below reads the loaded list.
                    Dim ListaApwweb = (From x In DB.DUtentis Where x.Cofi.Equals(COFI) Or x.Login.Equals(IndirEmailtext)).ToList
                    If ListaApwweb.Any Then
                        If COFI = Nz(ListaApwweb.Item(0).Cofi, "", True) And IndirEmailtext = Nz(ListaApwweb.Item(0).Login, "", True) Then
                            Risultato = 1
                            MsgErrore = "Account già presente!"
                        ElseIf COFI = Nz(ListaApwweb.Item(0).Cofi, "", True) Then
                            Risultato = 4
                            MsgErrore = "Codice fiscale già associato alla mail: " & Nz(ListaApwweb.Item(0).Login, "", True) & vbCrLf &
                                        "nell'erogante " & Nz(ListaApwweb.Item(0).Rags, "", True) & " - C.F. " & Nz(ListaApwweb.Item(0).PiCf, "", True)
                        ElseIf IndirEmailtext = Nz(ListaApwweb.Item(0).Login, "", True) Then
                            Risultato = 5
                            MsgErrore = "Mail già associata al codice fiscale: " & Nz(ListaApwweb.Item(0).Cofi, "", True) & vbCrLf &
                                        "nell'erogante " & Nz(ListaApwweb.Item(0).Rags, "", True) & " - C.F. " & Nz(ListaApwweb.Item(0).PiCf, "", True)
                        End If
                    End If
                    ' Email validity is checked only when there is no clash or the clash is
                    ' outcome 4. An invalid email therefore turns 4 into 2 or 3, and the replace
                    ' question is skipped.
                    If Risultato = 0 Or Risultato = 4 Then
                        Dim EmailValida = New GestioneInput().EmailValida(IndirEmailtext)
                        If Not EmailValida Then
                            If IndirEmailtext = String.Empty Then
                                Risultato = 2
                                MsgErrore = "Indirizzo email non presente!"
                            Else
                                Risultato = 3
                                MsgErrore = "Indirizzo email non valido!"
                            End If
                        End If
                    End If
                Else
                    ' A payee not found gives -1, so neither message nor insert follows.
                    Risultato = -1
                End If

                Select Case Risultato
                    Case 4
                        If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio(MsgErrore & vbCrLf & "Si desidera sostituire l'indirizzo di email associato al codice fiscale?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then
                            ' The removal is limited to this payer code. A clashing row under
                            ' another payer, whose name the message shows, stays in place next to
                            ' the new login.
                            Dim Utenti = (From x In DB.DUtentis Where x.CodErogante.Equals(CodErogante) And x.Cofi.Equals(COFI))
                            DB.DUtentis.RemoveRange(Utenti)
                            ' The deletion is saved before the insert, in a separate SaveChanges.
                            DB.SaveChanges()
                        Else
                            Risultato = -1
                        End If
                End Select

                ' A confirmed outcome 4 keeps its value and reaches Case Else, which creates the
                ' new login.
                Select Case Risultato
                    Case 1, 2, 3, 5
                        GestioneMessaggi.FinestraMessaggio(MsgErrore, MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
                    Case -1
                    Case Else
                        Dim NewUtente As New DUtenti With {.Login = IndirEmailtext,
                                                           .CodErogante = CodErogante,
                                                           .Cofi = COFI,
                                                           .Password = String.Empty,
                                                           .CoNo = Nome,
                                                           .CambioPwd = True,
                                                           .DaVerificare = True,
                                                           .Rags = RagsErogante,
                                                           .PiCf = PIVA}
                        DB.DUtentis.Add(NewUtente)
                        DB.SaveChanges()
                        GestioneMessaggi.FinestraMessaggio("Login creata con successo.", MsgBoxStyle.Information, "", 0, 14.0F, True, False, "", "", "", "", "")
                        ' Event 248 records the payer and payee codes along with the email.
                        RegistroEventi.RegistraEvento(248, IDUtente, 100, ConnStringGen, -1, CodErogante, CodPercipiente, "", "", "Email: " & IndirEmailtext, "", "", False)
                End Select
            End Using
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CreaLoginEMAIL_Singolo_P")
        End Try
    End Sub

    Public Sub EliminaLoginEMAIL_Singolo_P(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal ConnStringLav As String, ByVal ConnStringGen As String, ByVal ConnStringARCH As String, ByVal IDUtente As Integer)
        Dim COFI As String = String.Empty

        Dim MyClsAnaPerc As New clsAnagraficaPercipiente(ConnStringLav, "")

        Try
            If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio("Si desidera eliminare la login associata al percipiente?" & vbCrLf &
                                                  "Il percipiente non potrà più consultare documenti sul WEB.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then
                ' If the payee is not found, COFI stays empty and the delete removes nothing.
                Dim Percipiente = MyClsAnaPerc.CaricaPercipiente(CodErogante, CodPercipiente)
                If Not IsNothing(Percipiente) Then
                    COFI = Nz(Percipiente.Cofi, "", True)
                End If

                Using DB As New APWARCH1Context(ConnStringARCH)
                    Dim ListaDaCanc = From x In DB.DUtentis
                                      Where COFI <> String.Empty And x.CodErogante.Equals(CodErogante) And x.Cofi.Equals(COFI)
                    DB.DUtentis.RemoveRange(ListaDaCanc)
                    DB.SaveChanges()
                End Using
                ' Event 249 is logged after a Yes whether or not any row was removed, including
                ' when COFI is empty.
                RegistroEventi.RegistraEvento(249, IDUtente, 100, ConnStringGen, -1, CodErogante, CodPercipiente, "", "", "Cofi: " & COFI, "", "", False)
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "EliminaLoginEMAIL_Singolo_P")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the payer's own login: rows where both Cofi and PiCf equal CodFisc and the Login
    ''' matches. Login is compared without lowercasing, so the mail must match the stored case;
    ''' CreaLoginEMAIL_Singolo_E stores it lowercased.
    ''' </summary>
    Public Sub EliminaLoginEMAIL_Singolo_E(ByVal CodFisc As String, ByVal IndirizzoMail As String, ByVal ConnStringGen As String, ByVal ConnStringARCH As String, ByVal IDUtente As Integer)
        Try
            If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio("Si desidera eliminare la login " & IndirizzoMail & " associata all'erogante?" & vbCrLf &
                                                  "L'erogante non potrà più consultare documenti sul WEB.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then
                ''------ARCHIVIAZIONE-------------------------------------------------------------------------------------------------------------
                Using DB As New APWARCH1Context(ConnStringARCH)
                    Dim ListaDaCanc = From x In DB.DUtentis
                                      Where x.Cofi.Equals(CodFisc) And x.PiCf.Equals(CodFisc) And x.Login.Equals(IndirizzoMail)

                    DB.DUtentis.RemoveRange(ListaDaCanc)
                    DB.SaveChanges()
                End Using
                ' Event 247 records the tax code and login, with no payer or payee code.
                RegistroEventi.RegistraEvento(247, IDUtente, 100, ConnStringGen, -1, -1, -1, "", "", "Cofi: " & CodFisc & " - Login: " & IndirizzoMail, "", "", False)
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "EliminaLoginEMAIL_Singolo_E")
        End Try
    End Sub
End Module
