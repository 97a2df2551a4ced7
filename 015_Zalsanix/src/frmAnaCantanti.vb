' Maintains the singer registry card. It loads artist records that match the main window's
' selector and shows them one at a time through bsCantanti1, beside grids of linked tracks and
' label copies. It checks the tax code that keys each record, and it adds, saves and deletes
' cards. ApplicaFiltro reads the selector and calls CaricaDati, which picks one of eight fill
' queries; the grids then reload from the hidden key box. An edit in a focused box sets
' flagModifiche, so reloading or closing offers to save first through Salva, while nuovaScheda and
' inChiusura make ApplicaFiltro skip its reload.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports QUARETROUtility

Public Class frmAnaCantanti

    ''' <summary>
    ''' Means "no filter" in CaricaDati: each empty argument is turned into this value, so every one
    ''' of the three filters is either a real value or this string.
    ''' </summary>
    Const sTutti = "  Tutti"
    Dim oldCofi As String = ""
    ''' <summary>
    ''' Set by effettuataModifica when a focused box changes. It is cleared by a successful Salva,
    ''' or in ApplicaFiltro when the user discards the changes. While it is set, reloading or
    ''' closing asks first.
    ''' </summary>
    Dim flagModifiche As Boolean = False
    ''' <summary>
    ''' True from AggiungiScheda until a save succeeds. While it is set, ApplicaFiltro neither
    ''' reloads nor hides the card, so the unsaved new row is kept.
    ''' </summary>
    Dim nuovaScheda As Boolean = False
    Dim registrato As Boolean = False
    ''' <summary>
    ''' Set by Chiudi just before it saves on close. While it is True, ApplicaFiltro does nothing,
    ''' so no reload or second prompt can run during the save and close.
    ''' </summary>
    Dim inChiusura As Boolean = False

    Private Sub frmAnaCantanti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.BackColor = VarGlob.ColoreCantanti
        GridBrani.BackColor = VarGlob.ColoreBrani
        GridLC.BackColor = VarGlob.ColoreLCopy
        ' Alternate grid rows get the same colour as normal rows, so the grids show no striping.
        GridBrani.Styles.Alternate.BackColor = VarGlob.ColoreBrani
        GridLC.Styles.Alternate.BackColor = VarGlob.ColoreLCopy

        'inizializza il pannello Comune
        UcComuneNasc.Init(VarGlob.GlobUtente.ConStr, UcComuneNasc.Width)

        ' Under Mono the birthplace control takes its BindingContext through these containers before the form
        ' hands its own down, so the card's boxes never bind: cleared, the containers hand it down to them.
        GroupBox1.BindingContext = Nothing
        Panel1.BindingContext = Nothing
        ' Runs last, after the containers have been reset, to load whatever the selector currently
        ' asks for.
        ApplicaFiltro()
    End Sub

    ''' <summary>
    ''' Closes the form, first offering to save when flagModifiche shows unsaved edits.
    ''' </summary>
    Public Sub Chiudi()
        Try
            If flagModifiche Then
                Dim scelta As MsgBoxResult
                ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, which is the value of YesNoCancel.
                ' The box therefore shows Yes, No and Cancel, matching the Case branches below.
                scelta = MsgBox("Alcune modifiche non sono state salvate," & vbCrLf & "vuoi salvare le modifiche apportate all'anagrafica cantanti?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "Chiusura anagrafica Brani")
                Select Case scelta
                    Case MsgBoxResult.Yes 'Salva le modifiche
                        inChiusura = True
                        If Salva() Then
                            Me.Close()
                        Else
                            ' After a failed save the flag goes back to False, so ApplicaFiltro
                            ' works again and the form stays open with its edits.
                            inChiusura = False
                        End If
                    Case MsgBoxResult.No 'Non salva e Chiude
                        ' No closes without saving. Cancel falls through and leaves the form open.
                        Me.Close()
                    Case MsgBoxResult.Cancel 'Non fa nulla
                End Select
            Else
                'prosegui
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox("Chiudi - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "Chiudi - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    'Metodo salvataggio scheda
    Public Function Salva() As Boolean
        Try
            ' The background colour holds the result of the tax-code checks. LightCoral comes from
            ' the format check (Validating, TestaCodiceFiscale) and blocks the save. Yellow only means the
            ' code does not match the personal data, and it does not block the save.
            If txtCodiceFiscale.BackColor <> Color.LightCoral Then
                ' Every mandatory field must be filled, birthplace included. An empty tax code
                ' gets this far still white, because neither check colours an empty box, and this
                ' test stops it.
                If txtCodiceFiscale.Text = "" Or txtCognome.Text = "" Or txtNome.Text = "" Or txtData.Text = "" Or txtSesso.Text = "" Or UcComuneNasc.CodiceComune = "" Then
                    MsgBox("Impossibile salvare la scheda!" & vbCrLf & "Mancanza di uno o più dati obbligatori.", MsgBoxStyle.Exclamation)
                    Return False
                Else
                    txtUtente.Text = VarGlob.GlobUtente.IDUtente
                    txtDataMod.Text = Date.Now
                    txtTipo.Text = "Manuale"
                    taCantanti1.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
                    ' Count on the tax code decides between insert and update: 0 means no stored
                    ' row has this key yet.
                    If taCantanti1.Count(txtCodiceFiscale.Text) = 0 Then 'se l'artista non è registrato procede con l'inserimento.
                        ' Insert1 writes the new row straight to the database. The modification
                        ' time is taken again from Date.Now, not read back from txtDataMod.
                        taCantanti1.Insert1(txtCodiceFiscale.Text, txtNomedarte.Text, txtCognome.Text, txtNome.Text, UcComuneNasc.CodiceComune, txtSesso.Text, txtData.Text, Date.Now, "Manuale", txtUtente.Text)
                        ScriviValoriLegati(bsCantanti1)
                        bsCantanti1.EndEdit()
                        ' AcceptChanges marks the new row as Unchanged. Without it, a later
                        ' taCantanti1.Update would send the row again as an INSERT for a key that
                        ' already exists.
                        DirectCast(bsCantanti1.Current, System.Data.DataRowView).Row.AcceptChanges()
                    Else
                        ScriviValoriLegati(bsCantanti1)
                        bsCantanti1.EndEdit()
                        ' Update sends every pending change in the Cantanti1 table, not only the
                        ' changes on the current card.
                        taCantanti1.Update(DataSet1.Cantanti1)
                    End If

                    flagModifiche = False
                    nuovaScheda = False
                    bnCantanti.Visible = True
                    registrato = False
                    Call RegistraEvento(EventLogType.frmAnaCantanti_SchedaArtista_Modificata, "", txtCodiceFiscale.Text, "", "Modifiche Artisti Salvate", "", False)
                    ' Assigning to the function name sets its return value; the Catch branch sets
                    ' it to False.
                    Salva = True
                    ' Once stored, the key becomes read-only; only AggiungiScheda enables it
                    ' again.
                    txtCodiceFiscale.Enabled = False
                End If
            Else
                'errore: chiave non conforme
                MsgBox("Impossibile effettuare il salvataggio, il Codice Fiscale inserito non è conforme", MsgBoxStyle.Exclamation)
                Salva = False
            End If

        Catch ex As Exception
            MsgBox("Errore durante l'operazione di salvataggio!" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "Salva - frmAnaCantanti", ex.Message, True)
            Salva = False
        End Try
    End Function

    'Da utilizzare solo in regime di 'default'
    Public Sub AggiungiScheda()
        Try
            '** abilito la scrittura nel campo Chiave **'
            txtCodiceFiscale.Enabled = True

            'Caricamento default nel Selettore (sgancio del filtro)
            VarGlob.fMain.CSelettore.CaricaDatiDefault()

            'Nascondere bottoni Navigazione
            bnCantanti.Visible = False
            ' The card is shown even when the selector has no filter, a case in which
            ' ApplicaFiltro would otherwise hide it.
            Panel1.Visible = True
            ' The new row must exist before nuovaScheda is set. With the flag set, ApplicaFiltro
            ' skips the reload, which would otherwise clear the table (ClearBeforeFill) and lose
            ' the new row.
            ' Mono's AddNew leaves Position on the shown row: moved to the new one.
            bsCantanti1.Position = bsCantanti1.IndexOf(bsCantanti1.AddNew())
            nuovaScheda = True
            ApplicaFiltro()
            PrimoFocus()
        Catch ex As Exception
            MsgBox("AggiungiScheda - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "AggiungiScheda - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    Public Sub EliminaScheda()
        Try
            taCantanti1.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            'Rimozione scheda artista solo se non presenta brani in anagrafica
            If GridBrani.Rows.Count = 1 Then
                If MsgBox("Sei sicuro di voler eliminare la scheda artista corrente?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' The key is read before RemoveCurrent, because afterwards the bound box shows
                    ' a different record.
                    Dim CoFiEliminato As String = txtCodiceFiscale.Text
                    bsCantanti1.EndEdit()
                    bsCantanti1.RemoveCurrent()
                    ' Update sends the row removal to the database; the log then records the key
                    ' saved above.
                    taCantanti1.Update(DataSet1.Cantanti1)
                    Call RegistraEvento(EventLogType.frmAnaCantanti_SchedaArtista_Eliminata, "", CoFiEliminato, "", "Rimosso Artista", "", False)
                End If
            Else
                MsgBox("Attenzione! non è possibile eliminare la scheda corrente fintanto che esistono brani legati ad essa." & vbCrLf & "Se sei sicuro di voler eliminare questa voce rimuovi i collegamenti.", MsgBoxStyle.Exclamation)
            End If
            ' Both reloads run whatever the answer: first the unfiltered list, then the selector's
            ' filter on top.
            CaricaDati("", "", "")
            ApplicaFiltro()
        Catch ex As Exception
            MsgBox("Operazione di eliminazione fallita!", MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "EliminaScheda - frmAnaCantanti", ex.Message, True)
        End Try

    End Sub

    Public Sub AggiungiBrano(ByVal ISRC As String)
        Try
            ' A new adapter is created on each call and pointed at the user's connection string
            ' before use.
            Dim taBraniCantanti As New DataSet1TableAdapters.BraniCantantiTableAdapter
            taBraniCantanti.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            Dim dtBraniCantanti As New DataSet1.BraniCantantiDataTable
            ' Links the given ISRC to the card now shown. The Count on the pair skips both the
            ' insert and the log entry when the link already exists, so repeated calls add
            ' nothing.
            Dim CoFi As String = txtCodiceFiscale.Text
            'controllo Su chiave composta
            If taBraniCantanti.Count(ISRC, CoFi) = 0 Then
                'Inserimento Chiave composta
                taBraniCantanti.Insert(ISRC, CoFi)
                Call RegistraEvento(EventLogType.frmAnaBrani_AggiungiCantante, ISRC, CoFi, "", "Riferimento tra Brano e Artista Creato", "", False)
            End If
        Catch ex As Exception
            MsgBox("AggiungiBrano - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "AggiungiBrano - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    Public Sub RimuoviBrani()
        Try
            'Ricerca brani selezionati
            If MsgBoxResult.Yes = MsgBox("Si desidera veramente rimuovere l'associazione dell'artista con i brani selezionati?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) Then
                Dim taBrano As New DataSet1TableAdapters.BraniCantantiTableAdapter
                taBrano.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
                Dim CoFi As String = txtCodiceFiscale.Text

                ' For each grid row whose column 1 cell is selected, the link to this artist is
                ' deleted in the database at once; unselected rows are left alone.
                For i As Integer = 0 To GridBrani.Rows.Count - 1
                    If GridBrani.IsCellSelected(i, 1) Then
                        taBrano.Delete(GridBrani.Rows(i).Item("ISRC"), CoFi)
                    End If
                Next
                Dim PosCorrente As Integer
                ' The reload refills the table, so the position is saved first and then put back,
                ' keeping the same index in view.
                PosCorrente = bsCantanti1.Position
                ApplicaFiltro()
                bsCantanti1.Position = PosCorrente
            End If
            Call RegistraEvento(EventLogType.frmAnaCantanti_BranoRimosso, "", txtCodiceFiscale.Text, "Rimuovi Artista", "", "", False)
        Catch ex As Exception
            MsgBox("RimuoviBrani - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "RimuoviBrani - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

#Region "Caricamento Dati"

    ''' <summary>
    ''' Refills Cantanti1 with the one fill query that matches which of the three filters are set.
    ''' It then loads the grids, or hides the card when nothing matched.
    ''' </summary>
    Public Sub CaricaDati(ByVal CodiceFiscale As String, ByVal CodLabelCopy As String, ByVal ISRC As String)
        Try
            taCantanti1.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            If CodiceFiscale = "" Then
                CodiceFiscale = sTutti
            End If
            If CodLabelCopy = "" Then
                CodLabelCopy = sTutti
            End If
            If ISRC = "" Then
                ISRC = sTutti
            End If

            ' The eight branches cover the eight combinations of set and unset filters. For
            ' example, an empty CodiceFiscale with both other filters set becomes sTutti plus two
            ' values and reaches Fill_2filtriISRC_LC.
            If CodiceFiscale <> sTutti And CodLabelCopy <> sTutti And ISRC <> sTutti Then
                taCantanti1.Fill_3filtri(DataSet1.Cantanti1, ISRC, CodLabelCopy, CodiceFiscale)
            ElseIf CodiceFiscale <> sTutti And CodLabelCopy <> sTutti And ISRC = sTutti Then
                taCantanti1.Fill_2filtriCoFi_LC(DataSet1.Cantanti1, CodiceFiscale, CodLabelCopy)
            ElseIf CodiceFiscale <> sTutti And CodLabelCopy = sTutti And ISRC <> sTutti Then
                taCantanti1.Fill_2filtriISRC_CoFi(DataSet1.Cantanti1, ISRC, CodiceFiscale)

            ElseIf CodiceFiscale = sTutti And CodLabelCopy <> sTutti And ISRC <> sTutti Then
                taCantanti1.Fill_2filtriISRC_LC(DataSet1.Cantanti1, ISRC, CodLabelCopy)

            ElseIf CodiceFiscale = sTutti And CodLabelCopy = sTutti And ISRC <> sTutti Then
                taCantanti1.Fill_1filtro_Brani(DataSet1.Cantanti1, ISRC)
            ElseIf CodiceFiscale <> sTutti And CodLabelCopy = sTutti And ISRC = sTutti Then
                taCantanti1.Fill_1filtro_Cantanti(DataSet1.Cantanti1, CodiceFiscale)
            ElseIf CodiceFiscale = sTutti And CodLabelCopy <> sTutti And ISRC = sTutti Then
                taCantanti1.Fill_1filtro_LC(DataSet1.Cantanti1, CodLabelCopy)
            ElseIf CodiceFiscale = sTutti And CodLabelCopy = sTutti And ISRC = sTutti Then
                taCantanti1.Fill_0filtri(DataSet1.Cantanti1)
            End If
            ' With no rows, the card is hidden and both grids are disabled, so nothing can be
            ' edited against an empty table.
            If DataSet1.Cantanti1.Rows.Count > 0 Then
                GridBrani.Enabled = True
                GridLC.Enabled = True
                CaricaDatiGriglie()
            Else
                'Pannello scheda non visibile
                Panel1.Visible = False
                GridBrani.Enabled = False
                GridLC.Enabled = False
            End If
            oldCofi = txtCodiceFiscale.Text
            ' Recolours the tax-code box for whichever card the fill left current.
            TestaCodiceFiscale()
            PrimoFocus()
        Catch ex As Exception
            MsgBox("CaricaDati - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "CaricaDati - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    Private Sub PrimoFocus()
        txtCodiceFiscale.Focus()
        txtCodiceFiscale.SelectionLength = 0
    End Sub

    Private Sub CaricaDatiGriglie()
        Try
            'Carica le griglie di zalsanix
            Dim CoFi As String = Utilità.Nz(txtCodFiscNascosto.Text, "", True)
            VW_dettaglioBraniTableAdapter.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            VW_dettaglioBraniTableAdapter.FillByCoFi(Me.DataSet2.VW_dettaglioBrani, CoFi)
            taLabelCopy1.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            taLabelCopy1.Fill_1filtro_Cantanti(DataSet1.LabelCopy1, CoFi)
        Catch ex As Exception
            MsgBox("CaricaDatiGriglie - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "CaricaDatiGriglie - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    'filtra in base al contenuto del Selettore
    Public Sub ApplicaFiltro()
        Dim posCorrente As Integer
        ' The position is kept so that the same index is shown after the reload; -1, an empty
        ' list, becomes 0.
        posCorrente = bsCantanti1.Position
        If posCorrente = -1 Then
            posCorrente = 0
        End If
        Try
            If Not inChiusura Then
                Dim LC As String = Utilità.Nz(VarGlob.fMain.CSelettore.CodLCopy, "", False)
                Dim CF As String = Utilità.Nz(VarGlob.fMain.CSelettore.CFCantante, "", False)
                Dim [IS] As String = Utilità.Nz(VarGlob.fMain.CSelettore.ISRC, "", False)
                ' With no selector filter and no new card, the card is hidden and nothing is
                ' reloaded.
                If LC = "" And CF = "" And [IS] = "" And Not nuovaScheda Then
                    'nasconde la scheda
                    Panel1.Visible = False
                    bsCantanti1.Position = posCorrente
                Else
                    If Not nuovaScheda Then
                        Panel1.Visible = True
                        'controlla se ci sono modifiche non salvate 
                        If flagModifiche Then
                            'si: chiede se salvare o meno le modifiche
                            Dim scelta As MsgBoxResult
                            ' Same YesNoCancel box as in Chiudi. Yes reloads only after a
                            ' successful save. No reloads and drops the change flag. Cancel keeps
                            ' the current data, though the position is still set back.
                            scelta = MsgBox("Alcune modifiche non sono state salvate," & vbCrLf & "vuoi salvare le modifiche apportate all'anagrafica cantanti?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "Chiusura l'anagrafica Brani")
                            Select Case scelta
                                Case MsgBoxResult.Yes 'Salva le modifiche
                                    If Salva() Then 'salvo
                                        CaricaDati(CF, LC, [IS])
                                    End If
                                Case MsgBoxResult.No 'non salvo
                                    CaricaDati(CF, LC, [IS])
                                    flagModifiche = False
                                Case MsgBoxResult.Cancel 'Non fa nulla
                            End Select
                        Else
                            'no: carica le nuove informazioni
                            CaricaDati(CF, LC, [IS])

                        End If
                        'Posiziona sull'elemento precedentemente selezionato
                        bsCantanti1.Position = posCorrente
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox("ApplicaFiltro - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "ApplicaFiltro - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

#End Region

#Region "Codice Comune"
    '
    ''    CODICE COMUNE
    '
    Private Sub txtCodComune_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodComune.TextChanged
        Try
            ' Hands the stored birthplace code to the picker control so that it shows that place,
            ' then rechecks the tax code against it.
            UcComuneNasc.ImpostaComune(txtCodComune.Text)
            TestaCodiceFiscale()
        Catch ex As Exception
            MsgBox("txtCodComune_TextChanged - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "txtCodComune_TextChanged - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub
#End Region

    Private Sub txtCodFiscNascosto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodFiscNascosto.TextChanged
        ' Each change of the hidden key box reloads both grids for the new key.
        CaricaDatiGriglie()
    End Sub

    Private Sub txtCodiceFiscale_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodiceFiscale.Validated
        TestaCodiceFiscale()
    End Sub

    Private Sub txtSesso_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSesso.Validated
        Try
            ' Only an empty value, M or F stays white; any other value turns yellow. Yellow is
            ' only a warning, because Salva checks this field just for emptiness.
            Select Case txtSesso.Text
                Case ""
                    txtSesso.BackColor = Color.White
                Case "M"
                    txtSesso.BackColor = Color.White
                Case "F"
                    txtSesso.BackColor = Color.White
                Case Else : txtSesso.BackColor = Color.Yellow
            End Select
            TestaCodiceFiscale()
        Catch ex As Exception
            MsgBox("txtSesso_Validated - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "txtSesso_Validated - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    Private Sub testoModificato(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomedarte.TextChanged, txtNome.TextChanged, txtCognome.TextChanged, txtData.ValueChanged, txtSesso.TextChanged, txtCodiceFiscale.TextChanged
        ' Only a change in the box that has focus counts as an edit, so text set by the binding
        ' during navigation or reload does not mark the card as modified. The tax-code check runs
        ' in every case.
        If sender.Focused Then effettuataModifica()
        TestaCodiceFiscale()
    End Sub

    '' CONTATA AL CAMBIO DELLA POSIZIONE CORRENTE NEL BINDING
    Private Sub bsCantanti1_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bsCantanti1.PositionChanged
        ' Recolours the tax-code box for the card just moved to.
        TestaCodiceFiscale()
    End Sub

    Private Sub UcComuneNasc_SceltaEffettuata(ByVal Focused As Boolean) Handles UcComuneNasc.SceltaEffettuata
        Try
            ' Writing the code raises txtCodComune.TextChanged, which hands the code back to the
            ' control and reruns the tax-code check. A pick counts as an edit only when the
            ' control reports that it had focus.
            txtCodComune.Text = UcComuneNasc.CodiceComune

            If Focused Then effettuataModifica()
        Catch ex As Exception
            MsgBox("UcComuneNasc_SceltaEffettuata - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "UcComuneNasc_SceltaEffettuata - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    '
    ''   CODICE FISCALE
    '
    Private Sub TestaCodiceFiscale()
        Try
            ' Starts from white so that Yellow reflects only the current check. The format is
            ' rechecked here, so LightCoral stays while the code is malformed.
            txtCodiceFiscale.BackColor = Color.White
            ' Example: ABCDEF12A34B567C matches (6 letters, 2 digits, one of the twelve allowed
            ' letters, 2 digits, a letter, 3 digits, a letter). The same code in lower case fails,
            ' because the classes accept upper case only.
            If txtCodiceFiscale.Text <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(txtCodiceFiscale.Text, "^[A-Z]{6}[0-9]{2}(A|B|C|D|E|H|L|M|P|R|S|T)[0-9]{2}[A-Z]{1}[0-9]{3}[A-Z]{1}") Then
                txtCodiceFiscale.BackColor = Color.LightCoral
            ElseIf QUARETROUtility.CodFisPIVA.TestCongruitaCF(False, txtCodiceFiscale.Text, _
                                                     txtCognome.Text, txtNome.Text, _
                                                     Utilità.Nz(txtData.Value, "", True), txtSesso.Text, _
                                                     Utilità.Nz(UcComuneNasc.CodiceComune, "", True), "") = False Then

                txtCodiceFiscale.BackColor = Color.Yellow
            End If
        Catch ex As Exception
            MsgBox("TestaCodiceFiscale - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "TestaCodiceFiscale - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    Public Function getChiave() As String
        Dim Key As String = ""
        Try
            ' Returns the tax code of the card shown, or an empty string if reading it throws.
            Key = txtCodiceFiscale.Text
        Catch ex As Exception
            MsgBox("getChiave - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "getChiave - frmAnaCantanti", ex.Message, True)
        End Try
        Return Key
    End Function

    'Funzione pubblica: setta le variabili di controllo sulle modifiche apportate alla scheda
    Public Sub effettuataModifica()
        Try
            ' Raises both flags; a successful Salva clears both.
            flagModifiche = True
            If Not registrato Then
                registrato = True
            End If
        Catch ex As Exception
            MsgBox("effettuataModifica - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "effettuataModifica - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    Public Function getNumeroSchede() As Integer

        ' Counts the rows loaded by the last fill, so the result follows the selector's filter.
        Return DataSet1.Cantanti1.Rows.Count
    End Function

    Private Sub BindingNavigatorPositionItem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorPositionItem.TextChanged
        Try
            ' The position box changes on every move, and each change reloads the grids.
            CaricaDatiGriglie()
        Catch ex As Exception
            MsgBox("BindingNavigatorPositionItem_TextChanged - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "BindingNavigatorPositionItem_TextChanged - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Also runs on the position box's TextChanged. After each navigation it moves focus to the
    ''' position box, away from the card's boxes.
    ''' </summary>
    Private Sub BindingNavigatorMove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveFirstItem.Click, BindingNavigatorMoveLastItem.Click, BindingNavigatorMoveNextItem.Click, BindingNavigatorMovePreviousItem.Click, BindingNavigatorPositionItem.TextChanged
        Try
            ' Not before the window exists (the designer's Text = "0" raises TextChanged): there it would
            ' do nothing on Windows, while under Mono it takes the MDI client off the main window.
            If IsHandleCreated Then BindingNavigatorPositionItem.Focus()
        Catch ex As Exception
            MsgBox("BindingNavigatorMove_Click - frmAnaCantanti - " & ex.Message, MsgBoxStyle.Critical)
            Call RegistraEvento(EventLogType.Eccezione, "", "", "", "BindingNavigatorMove_Click - frmAnaCantanti", ex.Message, True)
        End Try
    End Sub

    Private Sub txtCodiceFiscale_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCodiceFiscale.Validating
        ' An empty key passes and stays white. A malformed key turns LightCoral and cancels
        ' validation, which keeps focus in the box until the key is fixed or cleared.
        If txtCodiceFiscale.Text <> "" Then
            If System.Text.RegularExpressions.Regex.IsMatch(txtCodiceFiscale.Text, "^[A-Z]{6}[0-9]{2}(A|B|C|D|E|H|L|M|P|R|S|T)[0-9]{2}[A-Z]{1}[0-9]{3}[A-Z]{1}") Then
                txtCodiceFiscale.BackColor = Color.White
            Else
                txtCodiceFiscale.BackColor = Color.LightCoral
                e.Cancel = True
            End If
        Else
            txtCodiceFiscale.BackColor = Color.White
        End If
    End Sub

End Class
