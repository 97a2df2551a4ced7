' Lets a user view, create and delete the email-service login for one record whose kind is given
' by Tipologia ("E" or "P"). Init stores the caller's keys, email and three connection strings in
' lParametri and opens the form modally. Load sets up the four buttons and calls
' CaricaGrigliaStatoLogin, which rebuilds the grid columns, loads the matching logins into
' listaDati and enables or disables buttons based on those rows. Each Genera or Elimina press runs
' the GestioneLogin call for the current Tipologia and then reloads through the same routine, so
' the status label, grid and buttons follow the stored logins.
Imports C1.Win.FlexGrid
Imports FeniceUCCore
Imports APWEntityExt

Public Class frmAnagPercipientiLogin
    ''' <summary>
    ''' Ids given to Pulsantiera.Configura and returned as Tasto to TastoPremuto, so each value must
    ''' match a case there.
    ''' </summary>
    Private Enum E_Pulsanti
        Chiudi = 1
        Genera = 2
        Elimina = 3
        MailValidazione = 4
    End Enum

    ''' <summary>
    ''' Holds the values passed to Init; every later step reads them and nothing changes them
    ''' afterwards.
    ''' </summary>
    Private Structure cParametri
        Public CodErogante As Integer
        Public CodPercipiente As Integer
        Public Tipologia As String
        Public Email As String
        Public CodFisc As String
        Public ConnStringGEN As String
        Public ConnStringARCH As String
        Public ConnStringLav As String
        Public IDUtente As Integer
    End Structure
    ''' <summary>
    ''' Column ids given to cColonna in SettaGriglia, listed in the order the columns are added.
    ''' </summary>
    Private Enum Colonne
        Modificata = 1
        Riga = 2
        DaDB = 3
        CodErogante = 4
        Email = 5
        CambioPWD = 6
        Validata = 7
    End Enum

    Private lParametri As cParametri
    Private GestGriglie As New FeniceUCCore.GestioneGriglie
    Private GestInput As New FeniceUCCore.GestioneInput
    Private cLogin As New APWEntityExt.LoginClass

    ''' <summary>
    ''' Rows from cLogin.CaricaLogin, read as LoginGrid in the loops; the list is replaced on every
    ''' reload.
    ''' </summary>
    Private listaDati As New List(Of Object)
    ''' <summary>
    ''' lParametri is filled before ShowDialog because Load reads it. ShowDialog blocks until the
    ''' form closes, so the caller resumes only after the user has finished.
    ''' </summary>
    Public Sub Init(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal CodFisc As String, ByVal Email As String, ByVal Tipologia As String, ByVal ConnStringGEN As String, ByVal ConnStringARCH As String, ByVal ConnStringLav As String, ByVal IDUtente As Integer)
        With lParametri
            .CodErogante = CodErogante
            .Tipologia = Tipologia
            .CodPercipiente = CodPercipiente
            .CodFisc = CodFisc
            .Email = Email
            .ConnStringGEN = ConnStringGEN
            .ConnStringARCH = ConnStringARCH
            .ConnStringLav = ConnStringLav
            .IDUtente = IDUtente
        End With
        Me.ShowDialog()
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Gestione Login"
        Me.ShowIcon = False

        ' Initial layout: Genera and MailValidazione start enabled and Elimina disabled. These
        ' states remain if CaricaGrigliaStatoLogin finds no APWARCH1 database.
        With Pulsantiera
            .Configura(New List(Of clsButtonProperty) From
                       {
                            New clsButtonProperty(E_Pulsanti.Genera, "Genera Login", ucPulsantiera.StatoBottone.Abilitato, Nothing, "Genera", "Genera o modifica la login per il servizio email"),
                            New clsButtonProperty(E_Pulsanti.Chiudi, "Chiudi", ucPulsantiera.StatoBottone.Abilitato, Nothing, "Chiudi", "Chiude la finestra"),
                            New clsButtonProperty(E_Pulsanti.Elimina, "Elimina Login", ucPulsantiera.StatoBottone.NonAbilitato, Nothing, "Elimina", "Elimina la login per il servizio email"),
                            New clsButtonProperty(E_Pulsanti.MailValidazione, "Mail validazione", ucPulsantiera.StatoBottone.Abilitato, Nothing, "Mail validazione", "Invia la mail di validazione se non validato")
                       }, 112, 0, 51)
        End With

        ' In VB a Nothing string compares equal to String.Empty, so it also takes the else branch
        ' and ToLower is never called on it.
        If lParametri.Email <> String.Empty Then
            lblEmail.Text = "Email: " & lParametri.Email.ToLower
        Else
            lblEmail.Text = "Email non specificata"
        End If

        CaricaGrigliaStatoLogin()
    End Sub

    ''' <summary>
    ''' Rebuilds the status label, grid and button states from the stored logins; it runs on load
    ''' and after each Genera or Elimina.
    ''' </summary>
    Private Sub CaricaGrigliaStatoLogin()
        With lParametri
            Dim cDB As New clsDB
            ' If the check fails, nothing on the form is updated: the label and grid keep their
            ' content and the buttons keep their previous states.
            If cDB.PresenzaDB("APWARCH1", lParametri.ConnStringGEN) Then
                Me.lblSituazioneLogin.Text = GestioneLogin.VerificaSituazioneLogin(.CodFisc, .Email, .Tipologia, .ConnStringGEN, .ConnStringARCH)

                ' Columns are defined before Grid1.Init binds the new rows.
                SettaGriglia()
                listaDati = cLogin.CaricaLogin(lParametri.Email, lParametri.CodFisc, lParametri.Tipologia, lParametri.ConnStringARCH)
                Grid1.Init(listaDati, GestGriglie)

                Dim bottoniPult As New List(Of clsButtonProperty)
                Select Case lParametri.Tipologia
                    Case "E"
                        For Each riga As LoginGrid In listaDati
                            ' Only rows with this CodErogante count, so rows for another
                            ' CodErogante leave Genera enabled. Each matching row adds another
                            ' pair; for example, two matches give four entries with the same
                            ' states.
                            If riga.CodErogante = lParametri.CodErogante Then

                                bottoniPult.Add(New clsButtonProperty(E_Pulsanti.Genera, Nothing, ucPulsantiera.StatoBottone.NonAbilitato, Nothing, Nothing, Nothing))
                                bottoniPult.Add(New clsButtonProperty(E_Pulsanti.Elimina, Nothing, ucPulsantiera.StatoBottone.Abilitato, Nothing, Nothing, Nothing))
                            End If
                        Next
                        ' With no matching row, a login can be generated but not deleted.
                        If bottoniPult.Count = 0 Then
                            bottoniPult.Add(New clsButtonProperty(E_Pulsanti.Genera, Nothing, ucPulsantiera.StatoBottone.Abilitato, Nothing, Nothing, Nothing))
                            bottoniPult.Add(New clsButtonProperty(E_Pulsanti.Elimina, Nothing, ucPulsantiera.StatoBottone.NonAbilitato, Nothing, Nothing, Nothing))
                        End If
                    Case "P"
                        ' For P, any loaded row counts as an existing login, whatever its
                        ' CodErogante.
                        If listaDati.Count > 0 Then
                            bottoniPult.Add(New clsButtonProperty(E_Pulsanti.Genera, Nothing, ucPulsantiera.StatoBottone.NonAbilitato, Nothing, Nothing, Nothing))
                            bottoniPult.Add(New clsButtonProperty(E_Pulsanti.Elimina, Nothing, ucPulsantiera.StatoBottone.Abilitato, Nothing, Nothing, Nothing))
                        Else
                            bottoniPult.Add(New clsButtonProperty(E_Pulsanti.Genera, Nothing, ucPulsantiera.StatoBottone.Abilitato, Nothing, Nothing, Nothing))
                            bottoniPult.Add(New clsButtonProperty(E_Pulsanti.Elimina, Nothing, ucPulsantiera.StatoBottone.NonAbilitato, Nothing, Nothing, Nothing))
                        End If
                End Select
                ' MailValidazione is enabled when at least one row has Validata False. For
                ' example, rows True and False enable it, while an empty list or all-True rows
                ' disable it.
                Dim NonValidata As Boolean = False
                For Each riga As LoginGrid In listaDati
                    If riga.Validata = False Then
                        NonValidata = True
                    End If
                Next
                bottoniPult.Add(New clsButtonProperty(E_Pulsanti.MailValidazione, Nothing, IIf(NonValidata, ucPulsantiera.StatoBottone.Abilitato, ucPulsantiera.StatoBottone.NonAbilitato), Nothing, Nothing, Nothing))
                ' For "E" and "P" Genera and Elimina are in this list, set by whether a matching
                ' login was found. Otherwise it holds only the MailValidazione entry.
                Pulsantiera.Configura(bottoniPult, 112, 0, 51)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Dispatches on the E_Pulsanti id. A Tipologia other than E or P makes Genera and Elimina do
    ''' nothing.
    ''' </summary>
    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case E_Pulsanti.Chiudi
                Me.Close()
            Case E_Pulsanti.Genera
                With lParametri
                    Select Case .Tipologia
                        Case "E"
                            ' Creation needs an email. After the call, the form reloads, so Genera
                            ' is disabled and Elimina enabled once a matching row exists.
                            If .Email <> String.Empty Then
                                GestioneLogin.CreaLoginEMAIL_Singolo_E(.CodErogante, .Email, .ConnStringLav, .ConnStringGEN, .ConnStringARCH, .IDUtente)
                                CaricaGrigliaStatoLogin()
                            Else
                                GestioneMessaggi.FinestraMessaggio("Indirizzo mail non specificato!" & vbCrLf & "Impossibile generare la login", MsgBoxStyle.Exclamation)
                            End If

                        Case "P"
                            If .Email <> String.Empty Then

                                ' For P the login is tied to both CodErogante and CodPercipiente,
                                ' while the E call receives only CodErogante.
                                GestioneLogin.CreaLoginEMAIL_Singolo_P(.CodErogante, .CodPercipiente, .Email, .ConnStringLav, .ConnStringGEN, .ConnStringARCH, .IDUtente)
                                CaricaGrigliaStatoLogin()
                            Else
                                GestioneMessaggi.FinestraMessaggio("Indirizzo mail non specificato!" & vbCrLf & "Impossibile generare la login", MsgBoxStyle.Exclamation)
                            End If
                    End Select
                End With
            Case E_Pulsanti.Elimina
                With lParametri
                    Select Case .Tipologia
                        Case "E"
                            If .Email <> String.Empty Then
                                ' E deletion is keyed by fiscal code and email, while the P path
                                ' below is keyed by CodErogante and CodPercipiente; both still
                                ' require a non-empty email.
                                GestioneLogin.EliminaLoginEMAIL_Singolo_E(.CodFisc, .Email, .ConnStringGEN, .ConnStringARCH, .IDUtente)
                                CaricaGrigliaStatoLogin()
                            Else
                                GestioneMessaggi.FinestraMessaggio("Indirizzo mail non specificato!" & vbCrLf & "Impossibile eliminare la login", MsgBoxStyle.Exclamation)
                            End If

                        Case "P"
                            If .Email <> String.Empty Then
                                GestioneLogin.EliminaLoginEMAIL_Singolo_P(.CodErogante, .CodPercipiente, .ConnStringLav, .ConnStringGEN, .ConnStringARCH, .IDUtente)
                                CaricaGrigliaStatoLogin()
                            Else
                                GestioneMessaggi.FinestraMessaggio("Indirizzo mail non specificato!" & vbCrLf & "Impossibile eliminare la login", MsgBoxStyle.Exclamation)
                            End If
                    End Select
                End With
            Case E_Pulsanti.MailValidazione
                With lParametri
                    ' Passes a fixed 0, an empty string and True along with the email. Unlike
                    ' Genera and Elimina, it does not reload, so button states stay as they are
                    ' until the next reload.
                    GestioneLogin.ForzaSincronizzazioneUtente(.ConnStringGEN, .ConnStringARCH, .IDUtente, 0, "", .Email, True)
                End With
        End Select

    End Sub

    ''' <summary>
    ''' Defines the grid columns used by CaricaGrigliaStatoLogin; exceptions are reported through
    ''' GestisciErrore instead of propagating to the caller.
    ''' </summary>
    Private Sub SettaGriglia()
        Try
            With GestGriglie
                Dim strIntestazioneEmail As String = String.Empty

                ' The heading of the Email column depends on Tipologia; any other value leaves it
                ' empty.
                Select Case lParametri.Tipologia
                    Case "E"
                        strIntestazioneEmail = "Erogante"
                    Case "P"
                        strIntestazioneEmail = "Email registrata"
                End Select

                ' Cleared first because this runs on every reload; without it the seven columns
                ' would be appended again each time.
                .lColonne.Clear()

                ' Only Modificata and the last three columns pass explicit settings; Riga, DaDB
                ' and CodErogante rely on the constructor's defaults.
                .lColonne.Add(New cColonna(Colonne.Modificata, {"MODIFICATA"}.ToList, False, False, "", False, , "", TextAlignEnum.RightCenter))
                .lColonne.Add(New cColonna(Colonne.Riga, {"RIGA"}.ToList))
                .lColonne.Add(New cColonna(Colonne.DaDB, {"DADB"}.ToList))
                .lColonne.Add(New cColonna(Colonne.CodErogante, {"CODEROG"}.ToList))
                .lColonne.Add(New cColonna(Colonne.Email, {strIntestazioneEmail}.ToList, True, False, "", True, , "", TextAlignEnum.LeftCenter))
                .lColonne.Add(New cColonna(Colonne.CambioPWD, {"Cambio PWD"}.ToList, True, False, "", True, , "", TextAlignEnum.CenterCenter))
                .lColonne.Add(New cColonna(Colonne.Validata, {"Validata"}.ToList, True, False, "", True, , "", TextAlignEnum.CenterCenter))

                .SolaLettura = True

                ' Resets the stored selection to row 0, column 0 with no value before the new rows
                ' are bound.
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "SettaGrigliaFamiliari")
        End Try
    End Sub
End Class
