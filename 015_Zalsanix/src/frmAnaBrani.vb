Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports QUARETROUtility

''' <summary>
''' Form per la gestione dell'anagrafica dei brani musicali 
''' </summary>
''' <remarks></remarks>
Public Class frmAnaBrani
    ''' <summary>
    ''' The leading spaces keep this marker apart from any real code or tax number. An empty filter
    ''' is replaced by it in CaricaDati.
    ''' </summary>
    Const sTutti As String = "  Tutti"
    Private oldISRC As String = ""
    'La variabile flagModifiche viene utilizzata per segnalare all'utente 
    'se ci sono modifiche non ancora salvate che verrebbero perse uscendo dalla scheda
    Private flagModifiche As Boolean = False
    'Sbarra il caricamento della griglia fintanto che non viene caricato il brano
    Private BranoCaricato As Boolean = False
    Private nuovaScheda As Boolean = False
    Private registrato As Boolean = False
    Private salvabile As Boolean = True
    Private inChiusura As Boolean = False


    Private Sub frmAnaBrani_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the whole history view at start. CaricaDatiGriglie later replaces it with one
        ' track's records, since ClearBeforeFill is set.
        Me.VW_StoricoBraniTableAdapter.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
        Me.VW_StoricoBraniTableAdapter.Fill(Me.DataSet2.VW_StoricoBrani)
        Panel1.BackColor = VarGlob.ColoreBrani
        GridStorico.Styles.Alternate.BackColor = VarGlob.ColoreBrani
        GridCantanti.Styles.Alternate.BackColor = VarGlob.ColoreCantanti
        GridLabelCopy.Styles.Alternate.BackColor = VarGlob.ColoreLCopy
        ApplicaFiltro()

    End Sub
    Public Sub Chiudi()
        Try
            'Se in scheda sono state fatte modifiche ma non salvate
            'chiede all'utente se vuole salvare 
            If flagModifiche Then
                ' Cancel matches no case, so the form stays open with its unsaved edits.
                Select Case MsgBox("Alcune modifiche non sono state salvate," & vbCrLf & "vuoi salvare le modifiche apportate all'anagrafica brani?", _
                               MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Chiusura l'anagrafica Brani")
                    Case MsgBoxResult.Yes
                        ' Set before saving so that ApplicaFiltro returns at once and neither
                        ' reloads nor asks again while the form is closing.
                        inChiusura = True
                        ' If the save is refused or fails, the form stays open and filtering works again.
                        If Not Salva() Then
                            inChiusura = False
                            Exit Sub
                        End If
                        Me.Close()

                    Case MsgBoxResult.No
                        txtISRC.Text = "" 'Lo faccio per non richiamare lo stesso chiudi dentro la valchang, rischierei un loop
                        Me.Close()

                End Select
            Else
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox("Chiudi - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "Chiudi - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    '''  Salva i dati della del brano corrente
    ''' </summary>
    ''' <remarks>Utilizzata solo dall'inserimento manuale dell'utente</remarks>
    Public Function Salva() As Boolean

        Try
            'Prima di Salvare effettuo il controllo se l'isrc sia esatto
            'se è un simulativo e la regExp non farà match
            If salvabile Then

                'prima di salvare il brano si deve accetterare se il valore della data è tale da considerarlo sbloccato
                If IsDate(DataRegistrazione.Value()) Then
                    'registro l'utente e la data che ha fatto la modifica
                    txtUtente.Text = VarGlob.GlobUtente.IDUtente
                    ' These hidden text boxes are bound to the IDUtente, Data_Modifica and
                    ' Tipo_Acquisizione columns. Writing them puts the audit values into the
                    ' current row before Update.
                    txtDataMod.Text = Date.Now()
                    txtTipo.Text = "Manuale"

                    taBrani1.Connection.ConnectionString = VarGlob.GlobUtente.ConStr

                    'Ricordiamoci che l'ISRC non potrà essere inserito due volte quindi deve essere unico
                    If taBrani1.ExistISRC(txtISRC.Text) = 0 Then
                        'L'isrc non deve essere presente nella tabella brani quindi lo inserisco come nuovo brano.
                        taBrani1.Insert(txtISRC.Text, DataRegistrazione.Text, txtTitolo.Text, cbDisabilita.Checked, "", Date.Now(), "Manuale", VarGlob.GlobUtente.IDUtente)
                    Else
                        'l'ISRC era gia presente quindi sto modificando qualcuno dei campi diversi dall'ISRC
                        'quindi lo modifico
                        ScriviValoriLegati(bsBrani1)
                        bsBrani1.EndEdit()
                        Me.taBrani1.Update(Me.DataSet1.Brani1)
                    End If
                    flagModifiche = False
                    nuovaScheda = False
                    bnBrani.Visible = True
                    ' Clearing registrato lets the next edit log event 2102 again.
                    registrato = False
                    RegistraEvento(E_Eventi.Reg_M_Brano_Scheda, txtISRC.Text, "", "", "Modifiche Brano Salvate", "", False)
                    Return True
                Else
                    MsgBox("Impossibile inserire prima rilevazione per mancanza data di registrazione del brano!", MsgBoxStyle.Exclamation)
                    Return False
                End If
            Else
                MsgBox("Impossibile effettuare salvataggio, l'ISRC inserito non è conforme", MsgBoxStyle.Exclamation)
                Return False
            End If

        Catch ex As Exception
            MsgBox("Salva - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "Salva - frmAnaBrani", ex.Message, True)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Effettua un salvataggio automatico usato con gli storici 
    ''' </summary>
    ''' <param name="ISRC">ISRC identificativo del brano che si vuole inserire</param>
    ''' <param name="Data">Data prima rivelazione associata al brano</param>
    ''' <param name="titolo">Titolo del brano</param>
    ''' <param name="saltaElab">(true) il brano non verrà processato nell'elaborazione</param>
    ''' <remarks></remarks>
    Public Sub Salva(ByVal ISRC As String, ByVal Data As Date, Optional ByVal titolo As String = "", Optional ByVal saltaElab As Boolean = False)
        Try
            'trasformiamo codici univoci e chiave in maiuscolo
            ISRC = ISRC.ToUpper()
            titolo = titolo.ToUpper()

            taBrani1.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            'Ricordiamoci che l'ISRC non potrà essere inserito due volte quindi deve essere unico
            If taBrani1.ExistISRC(ISRC) = 0 Then
                'l'isrc non deve essere presente nella tabella brani quindi lo inserisco come nuovo brano.
                taBrani1.Insert(ISRC, Data, titolo, saltaElab, "", Date.Now(), "Manuale", VarGlob.GlobUtente.IDUtente)
            Else
                ' An existing code is not updated. Event 2102 is still logged below.
                MsgBox("Attenzione, l'ISRC " & ISRC & " è già presente nella lista dei brani.", MsgBoxStyle.Information)
            End If

            RegistraEvento(E_Eventi.Reg_M_Brano_Scheda, ISRC, "", "", "Modifiche Brano Salvate", "", False)

        Catch ex As Exception
            MsgBox("Salva(4 parametri) - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "Salva - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' E' utilizzata per salvare automaticamente le richieste di associazione arrivate 
    ''' dalla gestione delle Label Copy
    ''' </summary>
    ''' <param name="ISRC"></param>
    ''' <param name="codLC"></param>
    ''' <remarks></remarks>
    Public Sub salva_link(ByVal ISRC As String, ByVal codLC As String)
        Try
            'trasformiamo codici univoci in maiuscolo
            ISRC = ISRC.ToUpper()
            codLC = codLC.ToUpper()

            Dim taLabelCopyBrani As New DataSet1TableAdapters.LabelCopyBraniTableAdapter
            taLabelCopyBrani.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            'effettuo un controllo per vedere se il legame c'è già, in tal caso non varrebbe più la pena reinserirlo
            If taLabelCopyBrani.Count(ISRC, codLC) = 0 Then
                'inserisco il legame
                taLabelCopyBrani.Insert(codLC, ISRC)
            End If
            RegistraEvento(E_Eventi.Reg_A_Brano_Link, ISRC, "", codLC, "Riferimento tra Brano e Label Copy Salvato", "", False)

        Catch ex As Exception
            MsgBox("salva_link - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "salva_link - frmAnaBrani", ex.Message, True)
        End Try
    End Sub


    ''' <summary>
    ''' Preparra la schema per effettuare un nuovo inserimento 
    ''' </summary>
    ''' <remarks>Usato nell'inserimento manuale</remarks>
    Public Sub AggiungiScheda()
        Try
            txtISRC.Enabled = True
            ' Cleared so that the defaults and AddNew below are not flagged as user edits.
            BranoCaricato = False
            VarGlob.fMain.CSelettore.CaricaDatiDefault()
            bnBrani.Visible = False
            Panel1.Visible = True
            ' Mono's AddNew leaves Position on the shown row: moved to the new one.
            bsBrani1.Position = bsBrani1.IndexOf(bsBrani1.AddNew())
            ' Must be set before ApplicaFiltro so that it does not reload and discard the new row.
            nuovaScheda = True
            ApplicaFiltro()
            BranoCaricato = True

            ' Logged before the preferred prefix is written, so the recorded code is the new row's
            ' initial value.
            RegistraEvento(E_Eventi.Reg_A_Brano_Scheda, txtISRC.Text, "", "", "Aggiunto nuovo Brano", "", False)

            txtISRC.Text = VarGlob.CodicePreferito
            ' Puts the caret after the prefix so the user can keep typing the code.
            txtISRC.SelectionStart = txtISRC.Text.Length
            ' Mono leaves the focus in the selector just disabled, whose combo, once left, reports a choice
            ' that disables Salva: the code box takes it, as the other cards' PrimoFocus does.
            txtISRC.Focus()

        Catch ex As Exception
            MsgBox("AggiungiScheda - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "AggiungiScheda - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Associa un label copy al brano corrente, al fine di avere quest'associazione l'etichetta discografica deve
    ''' generare ed inviare i file DQR
    ''' </summary>
    ''' <param name="CodLabelCopy">E' la chiave unica che identifica la coppia Etichetta-prodotto audio</param>
    ''' <remarks>Usato nella gestione delle etichette discografiche</remarks>
    Public Sub AggiungiLC(ByVal CodLabelCopy As String)
        ' Unlike salva_link, this inserts without checking for an existing link. A duplicate is
        ' left to the database, and any error is shown and logged.
        Try
            Dim taLabelCopyBrani As New DataSet1TableAdapters.LabelCopyBraniTableAdapter

            taLabelCopyBrani.Connection.ConnectionString = VarGlob.GlobUtente.ConStr

            ' The link uses the code of the record currently shown.
            Dim ch As String = txtISRC.Text
            taLabelCopyBrani.Insert(CodLabelCopy, ch)
            RegistraEvento(E_Eventi.Reg_A_LC_Link, ch, "", CodLabelCopy, "Riferimento tra LabelCopy e Brano Creato", "", False)

        Catch ex As Exception
            MsgBox("AggiungiLC - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "AggiungiLC - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rimuove l'associazione tra un brano ed un label copy
    ''' </summary>
    ''' <remarks>Usato nella gestione delle etichette discografiche</remarks>
    Public Sub RimuoviLC()
        Try
            'Chiedo conferma prima di eliminare il legame tra label e brano
            Dim CodLabel As String = ""
            Dim res As MsgBoxResult = MsgBox("Si desidera veramente rimuovere l'associazione del brano alle Label Copy selezionate?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If MsgBoxResult.Yes = res Then

                Dim taLabelCopyBrani As New DataSet1TableAdapters.LabelCopyBraniTableAdapter

                taLabelCopyBrani.Connection.ConnectionString = VarGlob.GlobUtente.ConStr

                Dim ch As String = txtISRC.Text
                ' Every grid row is scanned, and rows with column 1 selected are removed. Only the
                ' last removed code reaches the event log.
                For i = 0 To GridLabelCopy.Rows.Count - 1
                    If GridLabelCopy.IsCellSelected(i, 1) Then
                        CodLabel = GridLabelCopy.Rows(i)("CodLabelCopy")
                        taLabelCopyBrani.Delete(CodLabel, ch)
                    End If
                Next

                ' ApplicaFiltro reloads the records, so the position is kept to stay on the same
                ' track.
                Dim pos As Integer = bsBrani1.Position 'salvo la posizione
                ApplicaFiltro()
                bsBrani1.Position = pos 'ripristino la posizione 
            End If
            ' Logged whether or not the user confirmed.
            RegistraEvento(E_Eventi.Reg_R_LC_Link, txtISRC.Text, "", CodLabel, "Riferimento tra Brano e Label Copy Rimosso", "", False)

        Catch ex As Exception
            MsgBox("RimuoviLC - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "RimuoviLC - frmAnaBrani" & vbCrLf & ex.Message, True, False)
        End Try
    End Sub
    ''' <summary>
    '''  Associa un Cantante di cui il CodiceFiscale o la PIVA è pari a CoFi al brano corrente e 
    ''' alle sue rilevazioni 
    ''' </summary>
    ''' <param name="CoFi">Codice Fiscale o PIVA del cantante da associare al brano corrente</param>
    ''' <remarks>Usato in ogni tipo di inserimento dell'utente</remarks>
    Public Sub AggiungiCantanti(ByVal CoFi As String)
        Try
            Dim taBraniCantanti As New DataSet1TableAdapters.BraniCantantiTableAdapter
            taBraniCantanti.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            Dim ch As String = txtISRC.Text
            taBraniCantanti.Insert(ch, CoFi)

            RegistraEvento(E_Eventi.Reg_A_Brano_Link, ch, CoFi, "", "Riferimento tra Artista e Brano Creato", "", False)
        Catch ex As Exception
            MsgBox("AggiungiCantanti - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "AggiungiCantanti - frmAnaBrani", ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Rimuove l'associazione tra cantante selezionato e il brano corrente
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RimuoviCantanti()
        Try
            'Chiedo conferma prima di eliminare i legami tra cantante e brano
            Dim CoFi As String = ""
            Dim res As MsgBoxResult = MsgBox("Si desidera veramente rimuovere l'associazione del brano ai cantanti selezionati?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If MsgBoxResult.Yes = res Then

                Dim taBraniCantanti As New DataSet1TableAdapters.BraniCantantiTableAdapter

                taBraniCantanti.Connection.ConnectionString = VarGlob.GlobUtente.ConStr

                'il mark è l'azione che permette di selezionare la riga particolare dunque 
                'itero le righe per vedere quella selezionata
                Dim ch As String = txtISRC.Text
                ' Same scan as RimuoviLC. The event records only the last artist removed.
                For i = 0 To GridCantanti.Rows.Count - 1
                    If GridCantanti.IsCellSelected(i, 1) Then
                        CoFi = GridCantanti.Rows(i)("CoFi")
                        taBraniCantanti.Delete(ch, CoFi)
                    End If
                Next
                Dim pos As Integer = bsBrani1.Position 'salvo la posizione
                ApplicaFiltro()
                bsBrani1.Position = pos 'ripristino la posizione 
            End If
            RegistraEvento(E_Eventi.Reg_R_Cantante_Link, txtISRC.Text, CoFi, "", "Riferimento tra Brano e Artista Rimosso", "", False)
        Catch ex As Exception
            MsgBox("RimuoviCantanti - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "RimuoviCantanti - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    Friend Sub AggiungiStoricoB()
        ' The track's twin of the album card's AggiungiRilevazione: the sale is the track's own, by its ISRC.
        Dim f As New frmStoricoBrani(txtISRC.Text, CDate(DataRegistrazione.Text), "form_Brani")
        f.ShowDialog()

        ApplicaFiltro()
    End Sub
    Friend Sub RimuoviStoricoB()
        Try
            'Chiedo conferma prima di eliminare i legami tra rilevazioni 
            Dim res As MsgBoxResult = MsgBox("Si desidera veramente rimuovere le rilevazioni selezionate?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If MsgBoxResult.Yes = res Then

                Dim taStoricoBrani As New DataSet2TableAdapters.StoricoBraniTableAdapter

                taStoricoBrani.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
                'il mark è l'azione che permette di selezionare la riga particolare dunque 
                'itero le righe per vedere quella selezionata
                Dim ch As String = txtISRC.Text
                For i = 0 To GridStorico.Rows.Count - 1
                    If GridStorico.IsCellSelected(i, 1) AndAlso Convert.ToString(GridStorico.Rows(i)("CodLabelCopy")) = "" Then
                        ' Each of the track's own sales records is identified by its ID (two entered
                        ' the same day share DataInserimento); an album's sales, shown for its tracks,
                        ' are the album's.
                        taStoricoBrani.Delete(GridStorico.Rows(i)("ID"))
                    End If
                Next
                Dim pos As Integer = bsBrani1.Position 'salvo la posizione
                ApplicaFiltro()
                bsBrani1.Position = pos 'ripristino la posizione
            End If
            RegistraEvento(E_Eventi.Reg_R_Brano_Rilevazioni, txtISRC.Text, "", "", "Riferimento Storico Rilevazione Rimosso", "", False)
        Catch ex As Exception
            MsgBox("RimuoviStoricoB - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "RimuoviStoricoB - frmAnaBrani", ex.Message, True)
        End Try
    End Sub


    Public Sub EliminaScheda()

        Try
            ' Counts only the data rows below the fixed header, as the album card's delete does.
            Dim cantanti As Boolean = (GridCantanti.Rows.Count - GridCantanti.Rows.Fixed = 0 And GridLabelCopy.Rows.Count - GridLabelCopy.Rows.Fixed = 0)
            Dim storicoB As Integer = GridStorico.Rows.Count

            If cantanti And storicoB Then
                If MsgBox("Sei sicuro di voler eliminare la scheda brano corrente?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    bsBrani1.RemoveCurrent()
                End If
            Else
                'C'è ancora almeno un elemento - non posso eliminarla
                MsgBox("Attenzione! non è possibile eliminare la scheda corrente fintanto che esistono informazioni legate ad essa." & vbCrLf & _
                       "Se sei sicuro di voler eliminare questa voce rimuovi i collegamenti.", MsgBoxStyle.Exclamation)
            End If
            ' Logged whether or not the row was removed.
            RegistraEvento(E_Eventi.Reg_R_Brano_Scheda, txtISRC.Text, "", "", "Rimosso Brano", "", False)
        Catch ex As Exception
            MsgBox("Operazione di eliminazione fallita", MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "EliminaScheda - frmAnaBrani", ex.Message, True)
        End Try


    End Sub


    ''' <summary>
    ''' Carica i dati (cioè questa scheda) corrispondei a cantante, etichetta e ISRC
    ''' </summary>
    ''' <param name="CodiceFiscale">Codice fiscale del cantante di cui cercare la scheda</param>
    ''' <param name="CodLabelCopy">Codice di identificazione della combinazione Etich-Prodotto audio</param>
    ''' <param name="ISRC">Codice identificativo del brano di cui bisogna cercare la scheda</param>
    ''' <remarks>Usato in ogni tipo di inserimento dell'utente</remarks>
    Public Sub CaricaDati(ByVal CodiceFiscale As String, ByVal CodLabelCopy As String, ByVal ISRC As String)
        Try
            ' Kept false during the fill so that bound controls changing value are not taken as
            ' user edits. It is set back to true only when rows were found.
            BranoCaricato = False
            taBrani1.Connection.ConnectionString = VarGlob.GlobUtente.ConStr

            ' Empty filters become the sTutti marker, and each of the eight combinations selects
            ' one Fill query. Fill_2filtriISRC_LC takes the ISRC before the label copy code.
            If CodiceFiscale = "" Then CodiceFiscale = sTutti
            If CodLabelCopy = "" Then CodLabelCopy = sTutti
            If ISRC = "" Then ISRC = sTutti

            If (CodiceFiscale <> sTutti) And (CodLabelCopy <> sTutti) And (ISRC <> sTutti) Then
                Me.taBrani1.Fill_3filtri(Me.DataSet1.Brani1, CodiceFiscale, CodLabelCopy, ISRC)
            ElseIf (CodiceFiscale <> sTutti) And (CodLabelCopy <> sTutti) And (ISRC = sTutti) Then
                Me.taBrani1.Fill_2filtriCoFi_LC(Me.DataSet1.Brani1, CodiceFiscale, CodLabelCopy)
            ElseIf (CodiceFiscale <> sTutti) And (CodLabelCopy = sTutti) And (ISRC <> sTutti) Then
                Me.taBrani1.Fill_2filtriCoFi_ISRC(Me.DataSet1.Brani1, CodiceFiscale, ISRC)
            ElseIf (CodiceFiscale = sTutti) And (CodLabelCopy <> sTutti) And (ISRC <> sTutti) Then
                Me.taBrani1.Fill_2filtriISRC_LC(Me.DataSet1.Brani1, ISRC, CodLabelCopy)
            ElseIf (CodiceFiscale = sTutti) And (CodLabelCopy = sTutti) And (ISRC <> sTutti) Then
                Me.taBrani1.Fill_1filtro_ISRC(Me.DataSet1.Brani1, ISRC)
            ElseIf (CodiceFiscale <> sTutti) And (CodLabelCopy = sTutti) And (ISRC = sTutti) Then
                Me.taBrani1.Fill_1filtro_Cantanti(Me.DataSet1.Brani1, CodiceFiscale)
            ElseIf (CodiceFiscale = sTutti) And (CodLabelCopy <> sTutti) And (ISRC = sTutti) Then
                Me.taBrani1.Fill_1filtro_LC(Me.DataSet1.Brani1, CodLabelCopy)
            ElseIf (CodiceFiscale = sTutti) And (CodLabelCopy = sTutti) And (ISRC = sTutti) Then
                Me.taBrani1.Fill_0filtri(Me.DataSet1.Brani1)
            End If

            ' When nothing is found, the panel is hidden, the grids are disabled, and
            ' BranoCaricato stays false.
            If Me.DataSet1.Brani1.Rows.Count > 0 Then
                GridCantanti.Enabled = True
                GridLabelCopy.Enabled = True
                GridStorico.Enabled = True
                BranoCaricato = True

            Else
                Panel1.Visible = False

                GridCantanti.Enabled = False
                GridLabelCopy.Enabled = False
                GridStorico.Enabled = False


            End If
            ' Read after the fill, so it holds the code of the row now current.
            oldISRC = txtISRC.Text
            CaricaDatiGriglie()
        Catch ex As Exception
            MsgBox("CaricaDati - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CaricaDati - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    Private Sub CaricaDatiGriglie()

        Try
            ' With no current code the grids keep their previous contents.
            If txtISRC.Text <> "" Then

                Me.taCantantiGriglia.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
                Me.taCantantiGriglia.Fill(Me.DataSet1.CantantiGriglia, txtISRC.Text)
                Me.taLabelCopyBraniGriglia.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
                Me.taLabelCopyBraniGriglia.Fill(Me.DataSet1.LabelCopyBraniGriglia, txtISRC.Text)
                Me.VW_StoricoBraniTableAdapter.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
                Me.VW_StoricoBraniTableAdapter.FillByISRC(Me.DataSet2.VW_StoricoBrani, txtISRC.Text)

                ' Totals are rebuilt after every history fill, because the fill replaces the rows.
                UpdateTotals()
            End If
        Catch ex As Exception
            MsgBox("CaricaDatiGriglie - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CaricaDatiGriglie - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Recupera il valore del selettore per chiavi univoche e ricarica i dati
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ApplicaFiltro()

        ' Position is -1 on an empty list and is clamped to 0 before being restored.
        Dim pos As Integer = bsBrani1.Position 'salvo la posizione
        If pos = -1 Then pos = 0


        Try
            If inChiusura Then
                Exit Sub
            End If

            Dim label As String = Utilità.Nz(VarGlob.fMain.CSelettore.CodLCopy, "", False)
            Dim cantante As String = Utilità.Nz(VarGlob.fMain.CSelettore.CFCantante, "", False)
            Dim isrc As String = Utilità.Nz(VarGlob.fMain.CSelettore.ISRC, "", False)

            ' With no selector values, and no new record in progress, nothing is loaded and the
            ' panel is hidden.
            If (label = "" And cantante = "" And isrc = "") And (Not nuovaScheda) Then
                Panel1.Visible = False
                bsBrani1.Position = pos 'ripristino la posizione
            ElseIf Not nuovaScheda Then
                Panel1.Visible = True

                If flagModifiche Then

                    Select Case MsgBox("Alcune modifiche non sono state salvate, " & vbCrLf & "vuoi salvare le modifiche apportate all'anagrafica brani?", _
                                   MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Chiusura l'anagrafica Brani")
                        Case MsgBoxResult.Yes
                            ' A refused or failed save reloads nothing, keeping the edits.
                            If Salva() Then CaricaDati(cantante, label, isrc)
                        Case MsgBoxResult.No
                            CaricaDati(cantante, label, isrc)
                            ' In the Yes branch the flag is cleared by Salva itself.
                            flagModifiche = False
                        ' Cancel reloads nothing and keeps the current row and its edits.
                        Case MsgBoxResult.Cancel
                    End Select

                Else
                    CaricaDati(cantante, label, isrc)
                End If
            End If

            bsBrani1.Position = pos 'ripristino la posizione

        Catch ex As Exception
            MsgBox("ApplicaFiltro - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "ApplicaFiltro - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Restituisce la chiave della pagina
    ''' </summary>
    ''' <returns>Ritorna una stringa rappresentante</returns>
    ''' <remarks></remarks>
    Public Function getChiave() As String
        ' The track code is the record's unique key. The manual and automatic saves refuse to
        ' insert it twice.
        Return txtISRC.Text
    End Function


    ''' <summary>
    ''' Edits count only while BranoCaricato is true. The first edit after a load or save logs 2102
    ''' once; later edits only keep flagModifiche set.
    ''' </summary>
    Public Sub effettuataModifica()
        If BranoCaricato Then
            flagModifiche = True
            If Not registrato Then
                RegistraEvento(E_Eventi.Reg_M_Brano_Scheda, txtISRC.Text, "", "", "", "", False)
                registrato = True
            End If

        End If
    End Sub

    ' Binding also changes these boxes when moving between records: only a change in the box that has
    ' focus counts as a user edit.
    Private Sub testoModificato(ByVal sender As Object, ByVal e As EventArgs) Handles txtISRC.TextChanged, txtTitolo.TextChanged, DataRegistrazione.ValueChanged, cbDisabilita.ValueChanged
        If sender.Focused Then effettuataModifica()
    End Sub

    Public Function getNumeroSchede() As Integer
        Return DataSet1.Brani1.Rows.Count
    End Function

    Private Sub BindingNavigatorPositionItem_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles BindingNavigatorPositionItem.TextChanged
        ' Moving to another record stops edits from being flagged while the grids reload;
        ' BranoCaricato is then set back, so edits to the record moved to are flagged.
        Dim caricato As Boolean = BranoCaricato
        BranoCaricato = False
        ' Under Mono the position box changes before the bound boxes: the code box takes the current record first.
        txtISRC.DataBindings("Text").ReadValue()
        CaricaDatiGriglie()
        BranoCaricato = caricato
    End Sub

    Private Sub BindingNavigatorMove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveLastItem.Click, BindingNavigatorMoveNextItem.Click, BindingNavigatorMovePreviousItem.Click, BindingNavigatorMoveFirstItem.Click
        Try
            BindingNavigatorPositionItem.Focus()
        Catch ex As Exception
            MsgBox("BindingNavigatorMove_Click - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "BindingNavigatorMove_Click - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    Private Sub UpdateTotals()
        Try
            ' Old subtotal rows must be cleared first, or each reload would add another "Totale"
            ' row.
            GridStorico.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Clear)
            ' Subtotal takes level 0, group column -1 (a single grand total over all rows), and
            ' sums column 5 into a row captioned "Totale".
            GridStorico.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, 5, "Totale")
            GridStorico.AutoSizeCols()

        Catch ex As Exception
            MsgBox("UpdateTotals - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "UpdateTotals - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    Private Sub txtISRC_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtISRC.Validating
        'Faccio una verifica al volo del'ISRC per vedere se è conformene
        If txtISRC.Text <> "" Then
            ' The pattern is anchored only at the start, but MaxLength 12 on txtISRC makes five
            ' characters plus seven digits the whole text. "ITUM71234567" passes and goes white;
            ' "GBABC1234567" fails here but passes the next check and goes yellow.
            Dim conforme As Boolean = Regex.IsMatch(txtISRC.Text, "^ITUM7[0-9]{7}")
            If Not conforme Then
                'Abbiamo 4 casi:
                '1 conforme (matcha la regexp) = selezionato 
                '2 Simulativo (non matcha la regexp) = non selezionato 
                '3 formato alternativo (matcha la regexp)
                '4 formato non valido (non matcha la regexp)

                'devo controllare se rientra nei casi 2 e 4
                Dim formatoValido As Boolean = Regex.IsMatch(txtISRC.Text, "([A-Z]|[0-9]){5}[0-9]{7}")

                If Not formatoValido Then
                    'caso 4
                    salvabile = False
                    txtISRC.BackColor = Color.LightCoral
                    ' Cancelling keeps focus in the box. Together with salvabile = False, Salva
                    ' then refuses to save until the code is corrected.
                    e.Cancel = True
                Else
                    'caso 2 
                    salvabile = True
                    txtISRC.BackColor = Color.Yellow
                End If
            Else
                'caso 1
                salvabile = True
                txtISRC.BackColor = Color.White
            End If
        Else
            'se è vuoto riporto il colore a bianco
            txtISRC.BackColor = Color.White
        End If

    End Sub
End Class
