Imports QUARETROUtility
Imports C1.Win.C1FlexGrid

Public Class frmAnaLabelCopy


    Const sTutti = "  Tutti"
    Dim oldCodLC As String = ""
    Dim flagModifiche As Boolean = False
    Dim LabelCopyCaricato As Boolean = False
    Dim nuovaScheda As Boolean = False
    Dim registrato As Boolean = False
    Dim inChiusura As Boolean = False

    ''' <effetto>Carica il datagrid in base alla selezione dell'utente e inizializza le varie griglie</effetto>
    Private Sub frmAnaLabelCopy_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Tipe_Supporto is filled before ApplicaFiltro so the combo can match each record's
        ' TipoSupporto against Codice.
        Me.taTipi_Supporto.Connection.ConnectionString = GlobUtente.ConStr
        Me.taTipi_Supporto.Fill(Me.DataSet1.Tipi_Supporto)

        Me.Panel1.BackColor = ColoreLCopy
        Me.GridBrani.Styles.Alternate.BackColor = ColoreBrani
        Me.GridCantanti.Styles.Alternate.BackColor = ColoreCantanti
        Me.GridRilevazioni.Styles.Alternate.BackColor = ColoreLCopy

        ApplicaFiltro()
    End Sub

    Sub Chiudi()
        ' Set first so that any ApplicaFiltro call made while saving or closing neither reloads
        ' nor asks again; cleared where the form stays open.
        inChiusura = True
        Try
            If flagModifiche Then ' in modifica o in inserimento

                ' OkCancel (1) plus AbortRetryIgnore (2) adds up to YesNoCancel (3), so the dialog
                ' offers Yes, No and Cancel; on Cancel the form stays open.
                Select Case MsgBox("Alcune modifiche non sono state salvate," & Chr(13) & Chr(10) & "vuoi salvare le modifiche apportate all'anagrafica delle label copy?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, "Chiusura l'anagrafica Brani")
                    Case MsgBoxResult.Yes
                        inChiusura = True
                        ' If the save fails, the form stays open with the changes kept.
                        If Not Salva() Then 'Salva gli elementi controllati e rimuove gli elementi spuntati 
                            inChiusura = False
                            Exit Sub
                        End If
                        Me.Close()
                    Case MsgBoxResult.No
                        Me.Close()
                    Case MsgBoxResult.Cancel
                        inChiusura = False
                End Select
            Else
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox("Chiudi - frmAnaLabelCopy - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "Chiudi - frmAnaLabelCopy", ex.Message, True)
        End Try
    End Sub


    ''' <returns>Indica l'esito dell'operazione</returns>
    ''' <effetto>Inserisce la scheda composita corrente e i dati ad essa relativi all'interno della tabella LabelCopy1</effetto>
    Public Function Salva() As Boolean
        Try
            If txtCodLCopy.Text <> "" Then
                ' Audit fields go into the bound text boxes kept off screen, so EndEdit writes
                ' them into the row together with the user's edits.
                txtUtente.Text = GlobUtente.IDUtente
                txtDataMod.Text = Date.Now
                txtTipo.Text = "Manuale"
                ScriviValoriLegati(bsLabelCopy1)
                Me.bsLabelCopy1.EndEdit()
                ' Each adapter is given GlobUtente.ConStr before use, because the designer does
                ' not set it.
                Me.taLabelCopy1.Connection.ConnectionString = GlobUtente.ConStr

                ' The code decides between Insert and Update. Insert takes its values from the
                ' controls; Update writes the pending changes of the LabelCopy1 table.
                If taLabelCopy1.Count(txtCodLCopy.Text) = 0 Then
                    Me.taLabelCopy1.Insert(txtCodLCopy.Text, txtTitolo.Text, C1DateEdit1.Value, ComboBox1.SelectedValue, Date.Now, "Manuale", txtUtente.Text)
                Else
                    Me.taLabelCopy1.Update(Me.DataSet1.LabelCopy1)
                End If



                Me.StoricoBraniTableAdapter.Connection.ConnectionString = GlobUtente.ConStr

                If nuovaScheda Then
                    ' A new record gets a survey row with quantity 0 whose period starts and ends
                    ' on the registration date.
                    StoricoBraniTableAdapter.InsertRiv(txtCodLCopy.Text, Date.Now.Date, 0, C1DateEdit1.Text, C1DateEdit1.Text)
                End If

                ' A positive index means that survey row gets the registration date as both ends of
                ' its period. Zero with a date set adds a new row instead, except for a new record, whose
                ' row was just inserted above and is not in the grid yet; -1 means it has the date already.
                Dim indicePrimaRil As Integer = CambiarePrimaRilevazione()
                If C1DateEdit1.Text <> "" And indicePrimaRil = 0 And Not nuovaScheda Then
                    StoricoBraniTableAdapter.InsertRiv(txtCodLCopy.Text, Date.Now.Date(), 0, C1DateEdit1.Text, C1DateEdit1.Text)
                ElseIf C1DateEdit1.Text <> "" And indicePrimaRil > 0 Then
                    ' Column 1 of the matching grid row identifies the history record to update.
                    StoricoBraniTableAdapter.UpdateDataPeriodo(Date.Now.Date(), C1DateEdit1.Text, C1DateEdit1.Text, GridRilevazioni.Item(indicePrimaRil, 1))

                End If

                flagModifiche = False
                nuovaScheda = False
                Me.bnLCopy.Visible = True
                registrato = False
                RegistraEvento(2102, "", "", txtCodLCopy.Text, "Modifiche LabelCopy salvate", "", False)
                Salva = True
                ' The code is the key for the Count check, the track links and the history, so it
                ' is locked once stored.
                txtCodLCopy.Enabled = False 'disabilito la modifica del codice label copy dopo la prima registrazione
            Else

                MsgBox("Impossibile inserire una scheda senza Codice LabelCopy", MsgBoxStyle.Exclamation)
                Salva = False
            End If
        Catch ex As Exception
            MsgBox("Salva - frmAnaLabelCopy - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "Salva - frmAnaLabelCopy", ex.Message, True)
            Salva = False
        End Try

    End Function
    ''' <parametro name="ISRC">Codice Internazional Standard Recording Code</parametro>
    ''' <effetto> Associa alla LabelCopy corrente un brano</effetto>
    Public Sub AggiungiBrano(ISRC As String)
        Try

            Dim taLC1 As New DataSet1TableAdapters.LabelCopyBraniTableAdapter
            taLC1.Connection.ConnectionString = GlobUtente.ConStr
            Dim CodLC As String = txtCodLCopy.Text
            taLC1.Insert(CodLC, ISRC)
            RegistraEvento(E_Eventi.Reg_A_LC_Link, ISRC, "", CodLC, "Riferimento tra Brano e Label Copy Creato", "", False)
        Catch ex As Exception
            MsgBox("AggiungiBrano - frmAnaLabelCopy - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "AggiungiBrano - frmAnaLabelCopy", ex.Message, True)
        End Try
    End Sub


    ''' <effetto> Rimuove il riferimento tra il Brano selezionato nella griglia e la LabelCopy corrente</effetto>
    Public Sub RimuoviBrani()
        Try
            Dim ISRC As String = ""
            If MsgBoxResult.Yes = MsgBox("Si desidera veramente rimuovere l'associazione della Label Copy ai brani selezionati?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) Then


                Dim taLC1 As New DataSet1TableAdapters.LabelCopyBraniTableAdapter
                taLC1.Connection.ConnectionString = GlobUtente.ConStr
                Dim CodLC As String = Me.txtCodLCopy.Text
                Dim rigaCorrente As Integer
                ' Every row with column 1 selected loses its link. ISRC ends up holding only the
                ' last removed code, or an empty string when none was removed.
                For i As Integer = 0 To GridBrani.Rows.Count - 1
                    If GridBrani.IsCellSelected(i, 1) Then
                        ISRC = GridBrani.Rows(i)("ISRC")
                        taLC1.Delete(CodLC, ISRC)
                    End If
                Next

                ' ApplicaFiltro refills LabelCopy1, so the position is saved first and restored
                ' after.
                rigaCorrente = bsLabelCopy1.Position


                ApplicaFiltro()
                bsLabelCopy1.Position = rigaCorrente 'Posiziono il bindingsource sulla riga che avevo prima dell'eliminazione
            End If
            RegistraEvento(E_Eventi.Reg_R_Brano_Link, ISRC, "", Me.txtCodLCopy.Text, "Riferimento tra Brano e LabelCopy rimosso", "", False)
        Catch ex As Exception
            MsgBox("RimuoviBrani - frmAnaLabelCopy - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "RimuoviBrani - frmAnaLabelCopy", ex.Message, True)
        End Try
    End Sub

    ''' <effetto> Pulisce gli elementi della pagina per consentire l'inserimento di una nuova LabelCopy</effetto>
    Friend Sub AggiungiScheda()
        Try
            txtCodLCopy.Enabled = True
            ' While LabelCopyCaricato is False, effettuataModifica ignores changes, so the blank
            ' new row is not marked as modified.
            LabelCopyCaricato = False
            ' Resets the selector filters so the reload does not narrow on the previous selection.
            VarGlob.fMain.CSelettore.CaricaDatiDefault()
            Me.bnLCopy.Visible = False
            Me.Panel1.Visible = True
            ' Mono's AddNew leaves Position on the shown row: moved to the new one. Mono reloads the grids (the
            ' navigator's position box) before the boxes show the new row: reloaded once they do.
            Me.bsLabelCopy1.Position = Me.bsLabelCopy1.IndexOf(Me.bsLabelCopy1.AddNew())
            CaricaDatiGriglie()
            ' nuovaScheda must be set before ApplicaFiltro, which skips the reload while it is
            ' True; a refill with ClearBeforeFill would drop the row just added.
            nuovaScheda = True
            ApplicaFiltro()
            LabelCopyCaricato = True
            RegistraEvento(E_Eventi.Reg_A_LC_Scheda, "", "", txtCodLCopy.Text, "Aggiunta nuova LabelCopy", "", False)
            PrimoFocus()
        Catch ex As Exception
            MsgBox("AggiungiScheda - frmAnaLabelCopy - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "AggiungiScheda - frmAnaLabelCopy", ex.Message, True)
        End Try
    End Sub


    ''' <effetto>Elimina la riga corrente dalla tabella delle label copy se non ci sono legami attivi con dei brani</effetto>
    Friend Sub EliminaScheda()
        Try
            ' Counts only the data rows below the fixed header; the record can be deleted only
            ' when no tracks are linked to it.
            If GridBrani.Rows.Count - GridBrani.Rows.Fixed = 0 Then
                Dim Answer As MsgBoxResult = MsgBox("Sei sicuro di voler eliminare la scheda LabelCopy corrente?", MsgBoxStyle.YesNo)
                If Answer = MsgBoxResult.Yes Then
                    Me.bsLabelCopy1.RemoveCurrent()
                End If
            Else

                MsgBox("Attenzione! non è possibile eliminare la scheda corrente fintanto che esistono brani legati ad essa." & vbCrLf & "Se sei sicuro di voler eliminare questa voce rimuovi i collegamenti.", MsgBoxStyle.Exclamation)
            End If
            RegistraEvento(E_Eventi.Reg_R_LC_Scheda, "", "", txtCodLCopy.Text, "Rimossa LabelCopy", "", False)
        Catch ex As Exception
            MsgBox("Operazione di eliminazione fallita", MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "EliminaScheda - frmAnaLabelCopy", ex.Message, True)
        End Try
    End Sub

    ''' <effetto>Apre la form relativa alle rilevazioni</effetto>
    Friend Sub AggiungiRilevazione()
        ' Needs a registration date: CDate throws on empty text, and this method has no handler.
        Dim f As New frmStoricoBrani(txtCodLCopy.Text, CDate(C1DateEdit1.Text))
        f.ShowDialog()

        ApplicaFiltro()
    End Sub

    ''' <parametro name="CodLabelCopy">Codice della label copy</parametro>
    ''' <parametro name="ISRC">Codice Internazional Standard Recording Code</parametro>
    ''' <effetto>Carica la tabella Labelcopy in base ai filtri (Cantante, LabelCopy e Brano)</effetto>
    Public Sub CaricaDati(CodiceFiscale As String, CodLabelCopy As String, ISRC As String)
        Try
            LabelCopyCaricato = False

            Me.taLabelCopy1.Connection.ConnectionString = GlobUtente.ConStr
            ' An empty filter becomes sTutti. The eight branches cover every mix of set and unset
            ' filters, and each Fill method takes its arguments in its own order.
            If CodiceFiscale = "" Then CodiceFiscale = sTutti
            If CodLabelCopy = "" Then CodLabelCopy = sTutti
            If ISRC = "" Then ISRC = sTutti
            If CodiceFiscale <> sTutti And CodLabelCopy <> sTutti And ISRC <> sTutti Then

                Me.taLabelCopy1.Fill_3filtri(Me.DataSet1.LabelCopy1, ISRC, CodiceFiscale, CodLabelCopy)

            ElseIf CodiceFiscale <> sTutti And CodLabelCopy <> sTutti And ISRC = sTutti Then
                Me.taLabelCopy1.Fill_2filtriLC_CoFi(Me.DataSet1.LabelCopy1, CodLabelCopy, CodiceFiscale)

            ElseIf CodiceFiscale <> sTutti And CodLabelCopy = sTutti And ISRC <> sTutti Then
                Me.taLabelCopy1.Fill_2filtriISRC_CoFi(Me.DataSet1.LabelCopy1, ISRC, CodiceFiscale)

            ElseIf CodiceFiscale = sTutti And CodLabelCopy <> sTutti And ISRC <> sTutti Then
                Me.taLabelCopy1.Fill_2filtriISRC_LC(Me.DataSet1.LabelCopy1, ISRC, CodLabelCopy)

            ElseIf CodiceFiscale = sTutti And CodLabelCopy = sTutti And ISRC <> sTutti Then
                Me.taLabelCopy1.Fill_1filtro_Brani(Me.DataSet1.LabelCopy1, ISRC)

            ElseIf CodiceFiscale <> sTutti And CodLabelCopy = sTutti And ISRC = sTutti Then
                Me.taLabelCopy1.Fill_1filtro_Cantanti(Me.DataSet1.LabelCopy1, CodiceFiscale)

            ElseIf CodiceFiscale = sTutti And CodLabelCopy <> sTutti And ISRC = sTutti Then
                Me.taLabelCopy1.Fill_1filtro_LC(Me.DataSet1.LabelCopy1, CodLabelCopy)

            ElseIf CodiceFiscale = sTutti And CodLabelCopy = sTutti And ISRC = sTutti Then
                Me.taLabelCopy1.Fill_0filtri(Me.DataSet1.LabelCopy1)

            End If

            ' With no matching records the panel is hidden and the grids disabled.
            ' LabelCopyCaricato becomes True only when rows were loaded.
            If Me.DataSet1.LabelCopy1.Rows.Count > 0 Then
                Me.GridCantanti.Enabled = True
                Me.GridBrani.Enabled = True
                Me.GridRilevazioni.Enabled = True
                LabelCopyCaricato = True
            Else
                Me.Panel1.Visible = False
                Me.GridCantanti.Enabled = False
                Me.GridBrani.Enabled = False
                Me.GridRilevazioni.Enabled = False
            End If
            oldCodLC = Me.txtCodLCopy.Text
            CaricaDatiGriglie()
        Catch ex As Exception
            MsgBox("CaricaDati - frmAnaLabelCopy - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CaricaDati - frmAnaLabelCopy", ex.Message, True)
        End Try

    End Sub


    ''' <effetto>Carica i dati dalla tabella CantantiGriglia in base alla label copy selezionata</effetto>
    Private Sub CaricaDatiGriglie()
        Try

            taBrani1.Connection.ConnectionString = GlobUtente.ConStr
            ' The tracks, artists and history grids all filter on the code shown, so they must be
            ' refilled whenever the current record changes.
            Me.taBrani1.Fill_1filtro_LC(Me.DataSet1.Brani1, Nz(Me.txtCodLCopy.Text, "", True))
            Me.taCantantiGriglia.Connection.ConnectionString = GlobUtente.ConStr

            Me.taCantantiGriglia.FillLC(Me.DataSet1.CantantiGriglia, Nz(Me.txtCodLCopy.Text, "", True))
            Me.StoricoBraniTableAdapter.Connection.ConnectionString = GlobUtente.ConStr
            Me.StoricoBraniTableAdapter.FillByCodLC(Me.DataSet2.StoricoBrani, Nz(Me.txtCodLCopy.Text, "", True))
            UpdateTotals()

        Catch ex As Exception
            MsgBox("CaricaDatiGriglie - frmAnaLabelCopy - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CaricaDatiGriglie - frmAnaLabelCopy", ex.Message, True)
        End Try
    End Sub


    Private Sub UpdateTotals()
        Try
            ' update and show totals:
            Me.GridRilevazioni.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Clear)
            ' Adds a single grand-total row (group column -1) summing column 6; the Clear above
            ' keeps repeated refills from stacking total rows.
            Me.GridRilevazioni.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, 6, "Totale")

            Me.GridRilevazioni.AutoSizeCols()
        Catch ex As Exception
            MsgBox("UpdateTotals - frmAnaBrani - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "UpdateTotals - frmAnaBrani", ex.Message, True)
        End Try
    End Sub

    ''' <effetto>Applica i criteri di filtro e carica il bindingsource Labelcopy1</effetto>
    Public Sub ApplicaFiltro()
        ' Refilling resets the position, so it is saved here and restored after the reload.
        Dim riga As Integer = Me.bsLabelCopy1.Position
        Try
            If Not inChiusura Then

                Dim CodLabelCopy As String = QUARETROUtility.Utilità.Nz(VarGlob.fMain.CSelettore.CodLCopy, "", False)
                Dim CFCantante As String = QUARETROUtility.Utilità.Nz(VarGlob.fMain.CSelettore.CFCantante, "", False)
                Dim ISRC As String = QUARETROUtility.Utilità.Nz(VarGlob.fMain.CSelettore.ISRC, "", False)



                ' With no filter set and no new record, the panel is hidden.
                If CodLabelCopy = "" And CFCantante = "" And ISRC = "" And Not nuovaScheda Then
                    'se non ho selezionato nessun filtro evacuo la pagina 
                    Panel1.Visible = False
                    bsLabelCopy1.Position = riga
                Else
                    ' While a new record is pending, the table is not refilled, so the unsaved row
                    ' survives.
                    If Not nuovaScheda Then
                        Panel1.Visible = True
                        If flagModifiche Then

                            ' Same Yes/No/Cancel dialog as in Chiudi; Cancel matches no case, so
                            ' the data is not reloaded and the current record stays on screen.
                            Select Case MsgBox("Alcune modifiche non sono state salvate," & Chr(13) & Chr(10) & "vuoi salvare le modifiche apportate all'anagrafica delle label copy?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, "Chiusura l'anagrafica Brani")
                                Case MsgBoxResult.Yes
                                    ' A failed save reloads nothing, keeping the edits.
                                    If Salva() Then CaricaDati(CFCantante, CodLabelCopy, ISRC)

                                Case MsgBoxResult.No
                                    CaricaDati(CFCantante, CodLabelCopy, ISRC)
                                    flagModifiche = False


                            End Select
                        Else
                            CaricaDati(CFCantante, CodLabelCopy, ISRC)

                        End If

                    End If


                End If
                bsLabelCopy1.Position = riga

            End If

        Catch ex As Exception
            MsgBox("ApplicaFiltro - frmAnaLabelCopy - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "ApplicaFiltro - frmAnaLabelCopy", ex.Message, True)

        End Try

    End Sub


    ''' <returns>Chiave univoca della tabella LabelCopy1</returns>
    Public Function getChiave() As String
        ' The key is the code shown in the text box, which is empty when no record is loaded.
        getChiave = txtCodLCopy.Text
    End Function

    ''' <summary>
    ''' Changes count only after a record has finished loading.
    ''' </summary>
    Public Sub effettuataModifica()
        If LabelCopyCaricato Then
            flagModifiche = True
            If Not registrato Then
                registrato = True
            End If
        End If
    End Sub

    ' Binding also changes these boxes when moving between records: only a change in the box that has
    ' focus counts as a user edit.
    Private Sub testoModificato(sender As Object, e As EventArgs) Handles txtCodLCopy.TextChanged, txtTitolo.TextChanged, C1DateEdit1.ValueChanged, ComboBox1.SelectedIndexChanged
        If sender.Focused Then effettuataModifica()
    End Sub

    ''' <returns>Numero di schede LabelCopy1 trovate a seguito del filtro delle varie liste di ricerca</returns>
    Public Function getNumeroSchede() As Integer
        getNumeroSchede = Me.DataSet1.LabelCopy1.Rows.Count
    End Function
    Private Sub PrimoFocus()
        Me.txtCodLCopy.Focus()
        Me.txtCodLCopy.SelectionLength = 0
    End Sub
    ''' <effetto>Modifica la prima rilevazione per avere soltanto un prezzo</effetto>
    Private Function CambiarePrimaRilevazione() As Integer
        ' Returns 0 when no row matches (row 0 is the fixed header, so no survey row has that index),
        ' or -1 when the matching row already has the registration date.
        CambiarePrimaRilevazione = 0
        Dim isAtoB As Boolean = False
        Dim i As Integer = 1
        Try
            If GridRilevazioni.Rows.Count > 1 Then
                ' Scans the data rows from 1 and stops at the first one whose columns 4 and 5 are
                ' equal. For example, if row 2 is the first such row and its column 4 differs from
                ' the date box, the result is 2. The "Totale" row of UpdateTotals (a node, its cells
                ' empty) is no survey.
                While Not isAtoB And i < GridRilevazioni.Rows.Count
                    If Not GridRilevazioni.Rows(i).IsNode AndAlso GridRilevazioni(i, 4) = GridRilevazioni(i, 5) Then
                        isAtoB = True

                    End If
                    If Not isAtoB Then i = i + 1

                End While
            End If
            If isAtoB Then
                If C1DateEdit1.Text <> GridRilevazioni(i, 4) Then
                    CambiarePrimaRilevazione = i
                Else
                    CambiarePrimaRilevazione = -1
                End If
            End If


        Catch ex As Exception
            MsgBox("CambiarePrimaRilevazione - frmAnaLabelCopy - " & ex.Message, MsgBoxStyle.Critical)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "ApplicaFiltro - frmAnaLabelCopy", ex.Message, True)
        End Try
    End Function

    Private Sub BindingNavigatorPositionItem_TextChanged(sender As System.Object, e As System.EventArgs) Handles BindingNavigatorPositionItem.TextChanged
        ' The position box text changes on every navigation and refill. LabelCopyCaricato is cleared
        ' while the grids reload and then set back, so edits to the record moved to are flagged.
        Dim caricato As Boolean = LabelCopyCaricato
        LabelCopyCaricato = False
        ' Under Mono the position box changes before the bound boxes: the code box takes the current record first.
        txtCodLCopy.DataBindings("Text").ReadValue()
        CaricaDatiGriglie()
        LabelCopyCaricato = caricato
    End Sub

    Private Sub BindingNavigatorMove_Click(sender As System.Object, e As System.EventArgs) Handles BindingNavigatorMoveFirstItem.Click,
                                                                                                   BindingNavigatorMovePreviousItem.Click,
                                                                                                   BindingNavigatorMoveNextItem.Click,
                                                                                                   BindingNavigatorMoveLastItem.Click
        BindingNavigatorPositionItem.Focus()
    End Sub
    Private Sub GridBrani_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridBrani.DoubleClick

    End Sub
    Friend Function getDataReg() As Date
        ' Converts the date box text implicitly, so empty or invalid text throws.
        getDataReg = C1DateEdit1.Text
    End Function
    Private Sub btn_ModificaCodice_Click(sender As Object, e As EventArgs)

    End Sub
End Class
