' Handles the ribbon, button and start-menu commands of the MDI main window. Each command either
' works on the active child form (formula editor, parameter search, report viewer, error list or
' item comparison) or opens a new child through CallForm. It also switches the editing ribbon
' groups on or off for the chosen item. Report commands build SELECT strings into a filter array
' and hand them, with a report name and a file under Reports in the startup folder, to a new
' VisualizzaReport. Handlers that cast ActiveMdiChild expect the matching child to be active. The
' handlers share CodE, Covo, CodETemp and the saving flag.
Partial Public Class SistemaElaborazione
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button text selects the mode. "Elimina Voce" deletes the selected item, and "Annulla
    ''' Voce" abandons the creation of a new one. In delete mode the value left in
    ''' ritornoEliminaDialog after the dialog closes decides the outcome. "No" and "Ok" do nothing.
    ''' "Si" deletes the item. Any other value is taken as an item number: it is selected and the
    ''' editor moves to its second tab.
    ''' </summary>
    Private Sub rbnGFeliminaV_Click(sender As Object, e As EventArgs) Handles rbnGFeliminaV.Click
        ' The handler expects the formula editor to be the active child, since both branches use
        ' it.
        Dim myGestioneFormule As GestioneFormule = ActiveMdiChild
        Dim fem As frmEliminaVoce
        fem = New frmEliminaVoce(SelettoreCovDev1.Covo)
        ' Only the header adapter receives this new connection. The rows adapter keeps its own
        ' connection object and only has its connection string replaced.
        Dim Conn As New SqlClient.SqlConnection(sc_SisCalc.GlobConnString)
        If rbnGFeliminaV.Text = "Elimina Voce" Then
            fem.ShowDialog()
            Select Case ritornoEliminaDialog
                Case "No", "Ok"

                Case "Si"
                    myGestioneFormule.Z_SCaRiTableAdapter.Connection.ConnectionString = GlobConnString
                    myGestioneFormule.Z_SCaTeTableAdapter.Connection = Conn
                    Covo = SelettoreCovDev1.Covo
                    ' Rows are removed before the header. Each delete runs only when its existence
                    ' count is positive, so an item that has no rows or no header skips that
                    ' delete.
                    If myGestioneFormule.Z_SCaRiTableAdapter.Esiste(CodE, Covo) > 0 Then
                        myGestioneFormule.Z_SCaRiTableAdapter.DeleteRighe(CodE, Covo)
                    End If
                    If myGestioneFormule.Z_SCaTeTableAdapter.Esiste(CodE, Covo) > 0 Then
                        myGestioneFormule.Z_SCaTeTableAdapter.DeleteRiga(CodE, Covo)
                    End If
                    ' The selector is reloaded for the current erogante and set to 0. In
                    ' SelettoreCovDev1_sceltaEffettuata, a zero Covo means no item and keeps the
                    ' editing groups disabled.
                    SelettoreCovDev1.init(CodE)
                    SelettoreCovDev1.Covo = 0
                    SelettoreCovDev1.Aggiorna()
                    MsgBox("Voce Cancellata", MsgBoxStyle.Exclamation)
                    'Memorizzazione nei log dell'operazione
                    Call RegistraEvento(41, CodE, -1, "Voce: " & Covo, "Eliminata voce", False, Nothing)
                    Exit Sub
                Case Else
                    ' The dialog result is assigned as an item number, so the selector jumps to
                    ' that item.
                    SelettoreCovDev1.Covo = ritornoEliminaDialog
                    SelettoreCovDev1.Aggiorna()
                    myGestioneFormule.tabEditor.SelectedIndex = 1
            End Select


        ElseIf rbnGFeliminaV.Text = "Annulla Voce" Then
            Dim msg As MsgBoxResult
            ' Answering yes returns the window to browsing existing items. The editing groups are
            ' disabled, the editor and the new-item box are hidden, and the selector is shown
            ' again. The button text is restored so the next click deletes.
            msg = MsgBox("Annullare creazione di una nuova voce?", vbYesNo + vbQuestion, "Annulla nuova Voce")
            If msg = vbYes Then
                RibbonTab5.Enabled = False
                RibbonGroup6.Enabled = False
                RibbonGroup8.Enabled = False

                rbnGFsalva.Enabled = False
                rbnGFDettaglio.Enabled = False
                rbnGFDettaglioL.Enabled = False
                rbnGFduplicaVoce.Enabled = False
                myGestioneFormule.tabEditor.Visible = False
                rbnGFeliminaV.Text = "Elimina Voce"
                txtNuovaVoce.Visible = False
                SelettoreCovDev1.Visible = True
                SelettoreCovDev1.Enabled = True
                rbnGFnuovaVoce.Enabled = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' The number list and the description list hold the same items at the same indexes. Choosing
    ''' in one sets the other to the same index, and Covo is then read back from the editor.
    ''' </summary>
    Private Sub rbnGFcmbNumero_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rbnGFcmbNumero.SelectedIndexChanged
        Dim mg As GestioneFormule = ActiveMdiChild
        mg.changeCombo(rbnGFcmbNumero)
        rbnGFcmbDesc.SelectedIndex = rbnGFcmbNumero.SelectedIndex
        Covo = mg.getNvoce_value()
    End Sub

    ''' <summary>
    ''' Mirror of the number-list handler, starting from the description list.
    ''' </summary>
    Private Sub rbnGFcmbDesc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rbnGFcmbDesc.SelectedIndexChanged
        Dim mg As GestioneFormule = ActiveMdiChild
        mg.changeCombo(rbnGFcmbDesc)
        rbnGFcmbNumero.SelectedIndex = rbnGFcmbDesc.SelectedIndex
        Covo = mg.getNvoce_value()
    End Sub

    ''' <summary>
    ''' The dialog receives the current item and the selector itself. Using disposes the dialog once
    ''' the modal call returns.
    ''' </summary>
    Private Sub rbnGFduplicaVoce_Click(sender As Object, e As EventArgs) Handles rbnGFduplicaVoce.Click
        Using sel As New SelezionaVoceLibera
            sel.init(SelettoreCovDev1.Covo, SelettoreCovDev1)
            sel.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Acts only when the active child is exactly a GestioneFormule. First, if the editor's status
    ''' shows unsaved changes, it asks whether to save. Then it enables or disables the editing
    ''' ribbon according to whether an item is selected.
    ''' </summary>
    Private Sub SelettoreCovDev1_sceltaEffettuata() Handles SelettoreCovDev1.SceltaEffettuata
        If Not IsNothing(ActiveMdiChild) Then
            Dim mg As GestioneFormule
            If ActiveMdiChild.GetType() = GetType(GestioneFormule) Then
                mg = ActiveMdiChild
                ' The saving flag is set for the duration of the prompt and any save it triggers.
                ' A selection event raised meanwhile therefore skips the prompt instead of asking
                ' again.
                If saving = False Then
                    If mg.ts_sincroDB.Text = "Non Sincronizzato" Then
                        saving = True
                        Dim myevent As System.EventArgs = New System.EventArgs()
                        Dim o As New Object
                        Dim msg As MsgBoxResult
                        msg = MsgBox("Le modifiche della voce non sono state salvate" & vbCrLf & "Vuoi salvare le modifiche?", MsgBoxStyle.Question + vbYesNo, "Chiudere il Gestione Formule")
                        Select Case msg
                            Case MsgBoxResult.Yes
                                mg.Salva_Click(o, myevent)
                            Case MsgBoxResult.No
                                ' Answering no discards the changes by marking the editor as
                                ' synchronized, so the next selection does not prompt.
                                mg.ts_sincroDB.Text = "Sincronizzato con il database"
                        End Select
                    End If
                    saving = False
                End If
                ' A non-zero Covo loads the item into the editor through cambiamentoVoce and
                ' records it in GFCovo. Zero disables every editing control and hides the editor.
                If SelettoreCovDev1.Covo <> 0 Then
                    mg.tabEditor.Visible = True
                    RibbonGroup6.Enabled = True
                    RibbonGroup8.Enabled = True
                    rbnGFsalva.Enabled = True
                    RibbonTab5.Enabled = True
                    rbnGFDettaglio.Enabled = True
                    rbnGFDettaglioL.Enabled = True
                    rbnGFduplicaVoce.Enabled = True
                    mg.cambiamentoVoce(SelettoreCovDev1.Covo)
                    mg.GFCovo = SelettoreCovDev1.Covo
                Else
                    RibbonGroup6.Enabled = False
                    RibbonGroup8.Enabled = False
                    RibbonTab5.Enabled = False
                    rbnGFsalva.Enabled = False
                    rbnGFDettaglio.Enabled = False
                    rbnGFDettaglioL.Enabled = False
                    rbnGFduplicaVoce.Enabled = False

                    If Not IsNothing(mg) Then
                        mg.tabEditor.Visible = False
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the listing report. Each line of the editor text is split into code and trailing
    ''' comment and written as one row of the temporary print table under model 53. Each row holds
    ''' the line number in n01 and the item in n02. The report's second query reads these rows back
    ''' for the current user and item, ordered by n01.
    ''' </summary>
    Private Sub rbnGFDettaglioL_Click(sender As Object, e As EventArgs) Handles rbnGFDettaglioL.Click, rbnGFdettLis.Click
        Dim vr As VisualizzaReport
        Dim path As String = Application.StartupPath
        Dim temp2 As String() = DirectCast(ActiveMdiChild, GestioneFormule).fctbCodice.Text.Split(vbCr)
        ' Three slots leave room for indexes 0 and 1 on lines without an apostrophe. When a line
        ' is split, temp is replaced by the two-element array that Split returns.
        Dim temp As String() = New String(2) {}
        Dim rptTe As New clsStampeTemporanee
        ' The temporary rows for model 53 are cleared before the new listing is written.
        rptTe.Delete(53)
        Covo = SelettoreCovDev1.Covo
        For i = 0 To temp2.Length - 1
            ' The code before the first apostrophe and the comment after it. For example,
            ' "X = 1 ' a ' b" gives "X = 1 " and " a ' b".
            If temp2(i).IndexOf("'") <> -1 Then
                temp = temp2(i).Split(New Char() {"'"c}, 2)
            Else
                temp(0) = temp2(i)
                temp(1) = ""
            End If
            ' Splitting CRLF text on vbCr leaves the LF at the start of every following line. For
            ' example, "A" CR LF "B" gives "A" and LF "B", so the LF is removed from both parts.
            temp(0) = temp(0).Replace(vbLf, "")
            temp(1) = temp(1).Replace(vbLf, "")
            rptTe.Addnew(CodE, 0, 53, 0, 0)
            rptTe.AddField("n01", i + 1)
            rptTe.AddField("n02", Covo)
            rptTe.AddField("Tmp001", temp(0))
            rptTe.AddField("Tmp002", temp(1))
            rptTe.UpdateDT()
        Next
        Dim flt(2) As String
        ' Format pads the erogante code to three digits, so 7 becomes "007" in the query.
        flt(0) = "SELECT * FROM vw_SC_ElencoTestate WHERE CodErogante = " & Format(CodE, "000") & " AND CoVo = " & SelettoreCovDev1.Covo
        flt(1) = "SELECT * FROM APWGEN..W_TmpStampa WHERE Modello = " & 53 & " AND IDUtente = " & GlobU.IDUtente & " AND n02 = " & SelettoreCovDev1.Covo & " Order by n01"


        vr = New VisualizzaReport("rptSCDettaglioVoci", path & "\Reports\L_DettaglioVociGalrira.flxr", flt)
        vr.cambiaNome("Visualizza Report - Dettaglio voce di calcolo - Codice Erogante: " & Format(CodE, "000") & " Codice Voce: " & SelettoreCovDev1.Covo)
        CallForm(vr)
        vr = Nothing
    End Sub

    ''' <summary>
    ''' The tabular detail report reads the item's header from the view and its rows straight from
    ''' Z_SCaRi, so no temporary rows are written.
    ''' </summary>
    Private Sub rbnGFDettaglio_Click(sender As Object, e As EventArgs) Handles rbnGFDettaglio.Click, rbnGFdettTab.Click
        Dim vr As VisualizzaReport
        Dim path As String = Application.StartupPath
        Dim flt(2) As String
        flt(0) = "SELECT * FROM vw_SC_ElencoTestate WHERE CodErogante = " & Format(CodE, "000") & " AND CoVo = " & SelettoreCovDev1.Covo
        flt(1) = "SELECT * FROM Z_SCaRi WHERE CodErogante = " & Format(CodE, "000") & " AND CoVo = " & SelettoreCovDev1.Covo

        vr = New VisualizzaReport("rptSCDettaglioVoci", path & "\Reports\L_DettaglioVoci.flxr", flt)
        vr.cambiaNome("Visualizza Report - Dettaglio voce di calcolo - Codice Erogante: " & CodE & " Codice Voce: " & SelettoreCovDev1.Covo)
        CallForm(vr)
        vr = Nothing
    End Sub

    Private Sub rbnSMGestioneFormule_Click(sender As Object, e As EventArgs) Handles rbnStartMenuGF.Click
        CallGestioneFormule()
    End Sub

    Private Sub rbnGFsalvaFile_Click(sender As Object, e As EventArgs) Handles rbnGFsalvaFile.Click
        DirectCast(ActiveMdiChild, GestioneFormule).saveFile()
    End Sub

    Private Sub rbnGFapriFile_Click(sender As Object, e As EventArgs) Handles rbnGFapriFile.Click
        DirectCast(ActiveMdiChild, GestioneFormule).openFile()
    End Sub

    Private Sub rbnGFcercaCodice_Click(sender As Object, e As EventArgs) Handles rbnGFcercaCodice.Click
        DirectCast(ActiveMdiChild, GestioneFormule).fctbCodice.ShowFindDialog()
    End Sub

    Private Sub rbnGFcambiaCodice_Click(sender As Object, e As EventArgs) Handles rbnGFcambiaCodice.Click
        DirectCast(ActiveMdiChild, GestioneFormule).fctbCodice.ShowReplaceDialog()
    End Sub

    ''' <summary>
    ''' Runs on ValueChanged. Form.ToString starts with the type name, so the IndexOf test passes
    ''' only when a formula editor is the active child. The zoom is then set to the ribbon value.
    ''' </summary>
    Private Sub rbnGFdimensioniCodice_Click(sender As Object, e As EventArgs) Handles rbnGFdimensioniCodice.ValueChanged
        Dim gF As GestioneFormule = ActiveMdiChild
        If Not IsNothing(gF) Then
            If gF.ToString.IndexOf("GestioneFormule") <> -1 Then
                gF.fctbCodice.Zoom = rbnGFdimensioniCodice.Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' An empty box counts as 0. Otherwise the value is converted to an integer.
    ''' </summary>
    Private Sub rbnGFnbGOTO_ValueChanged(sender As Object, e As EventArgs) Handles rbnGFnbGOTO.ValueChanged
        If rbnGFnbGOTO.ValueIsNull = True Then
            distanzaGOTO = 0
        Else
            distanzaGOTO = (Convert.ToInt32(rbnGFnbGOTO.Value))
        End If
    End Sub

    ''' <summary>
    ''' Same rule as distanzaGOTO: an empty box counts as 0.
    ''' </summary>
    Private Sub rbnGFnbNote_ValueChanged(sender As Object, e As EventArgs) Handles rbnGFnbNote.ValueChanged
        If rbnGFnbNote.ValueIsNull = True Then
            distanzaCommenti = 0
        Else
            distanzaCommenti = (Convert.ToInt32(rbnGFnbNote.Value))
        End If
    End Sub

    Private Sub rbnRicercaParametri_Click(sender As Object, e As EventArgs) Handles rbnRicercaParametri.Click
        CallRicercaParametri()
    End Sub

    ''' <summary>
    ''' Opens a new parameter search form each time. It is shared by the ribbon button and the start
    ''' menu.
    ''' </summary>
    Private Sub CallRicercaParametri()
        Dim rp As New RicercaParametri
        CallForm(rp)
    End Sub

    ''' <summary>
    ''' Closes the search child through its own chiudi, then calls SelettoreErogMain.
    ''' </summary>
    Private Sub rbnRPchiudi_Click(sender As Object, e As EventArgs) Handles rbnRPchiudi.Click
        DirectCast(ActiveMdiChild, RicercaParametri).chiudi()
        SelettoreErogMain()
    End Sub

    Private Sub rbnSMRicercaParametri_Click(sender As Object, e As EventArgs) Handles rbnStartMenuRP.Click
        CallRicercaParametri()
    End Sub

    ''' <summary>
    ''' getVoci must return values that fit inside an IN list. For example, "3,7" yields "Covo IN
    ''' (3,7)". An empty string means the search table found nothing, and only a message is shown.
    ''' </summary>
    Private Sub rbnRPlistaTestate_Click(sender As Object, e As EventArgs) Handles rbnRPlistaTestate.Click
        Dim voci As String = DirectCast(ActiveMdiChild, RicercaParametri).getVoci()
        Dim path As String = Application.StartupPath
        Dim flt(1) As String
        If voci <> "" Then
            flt(0) = "SELECT * FROM vw_SC_ElencoTestate WHERE CodErogante = " & Format(CodE, "000")
            flt(0) = flt(0) & " AND Covo IN (" & voci & ")"
            Dim vr As New VisualizzaReport("rptSCTestate", path & "\Reports\L_ElencoVoci.flxr", flt)
            vr.cambiaNome("Visualizza Report - Lista testate voci di calcolo")
            CallForm(vr)
            vr = Nothing
        Else
            MsgBox("Non è stata rilevata nessuna voce nella tabella di ricerca", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The IN filter is appended to the header query only. The rows query covers every item of the
    ''' erogante.
    ''' </summary>
    Private Sub rbnRPdettaglioVoci_Click(sender As Object, e As EventArgs) Handles rbnRPdettaglioVoci.Click
        Dim voci As String = DirectCast(ActiveMdiChild, RicercaParametri).getVoci()
        Dim path As String = Application.StartupPath
        Dim flt(2) As String
        If voci <> "" Then
            flt(0) = "SELECT * FROM vw_SC_ElencoTestate WHERE CodErogante = " & Format(CodE, "000")
            flt(1) = "SELECT * FROM Z_SCaRi WHERE CodErogante = " & Format(CodE, "000")
            flt(0) = flt(0) & " AND Covo IN (" & voci & ")"
            Dim vr As New VisualizzaReport("rptSCDettaglioVoci", path & "\Reports\L_DettaglioVoci.flxr", flt)
            vr.cambiaNome("Visualizza Report - Dettaglio voci di calcolo")
            CallForm(vr)
            vr = Nothing
        Else
            MsgBox("Non è stata rilevata nessuna voce nella tabella di ricerca", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Handles the InputBox answer. "Tutte" becomes an empty string, meaning no date filter. A
    ''' valid date is kept as typed. An empty answer, which is also what Cancel returns, becomes
    ''' "Esci" and stops silently. Any other text becomes "Esci" after a warning.
    ''' </summary>
    Private Sub CallElencoTestate()
        Dim prtDate As String = InputBox("Inserire 'Tutte' oppure la data di ultima modifica", "Selezione testate", "Tutte")
        If prtDate = "Tutte" Then
            prtDate = ""
        ElseIf IsDate(prtDate) Then
            prtDate = prtDate
        ElseIf prtDate = "" Then
            prtDate = "Esci"
        Else
            prtDate = "Esci"
            MsgBox("Parametro non valido!", vbExclamation + vbOKOnly)
        End If
        If prtDate <> "Esci" Then
            Dim vr As VisualizzaReport
            Dim path As String = Application.StartupPath
            Dim flt(1) As String

            flt(0) = "SELECT * FROM vw_SC_ElencoTestate WHERE CodErogante = " & Format(CodE, "000")

            If prtDate = "" Then
                vr = New VisualizzaReport("rptSCTestate", path & "\Reports\L_ElencoVoci.flxr", flt)
            Else
                ' The typed date is placed between quotes, so only items whose Modificata is on or
                ' after it are listed.
                flt(0) = flt(0) & " AND Modificata >= '" & prtDate & "'"
                vr = New VisualizzaReport("rptSCTestate", path & "\Reports\L_ElencoVoci.flxr", flt)
            End If
            vr.cambiaNome("Visualizza Report - Elenco testate voci di calcolo")
            CallForm(vr)
            vr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Uses the same input rules as CallElencoTestate. It adds the rows query, and the date filter
    ''' applies to the header query only.
    ''' </summary>
    Private Sub CallDettaglioVoci()
        Dim prtDate As String = InputBox("Inserire 'Tutte' oppure la data di ultima modifica", "Selezione testate", "Tutte")
        If prtDate = "Tutte" Then
            prtDate = ""
        ElseIf IsDate(prtDate) Then
            prtDate = prtDate
        ElseIf prtDate = "" Then
            prtDate = "Esci"
        Else
            prtDate = "Esci"
            MsgBox("Parametro non valido!", vbExclamation + vbOKOnly)
        End If
        If prtDate <> "Esci" Then
            Dim vr As VisualizzaReport
            Dim path As String = Application.StartupPath
            Dim flt(2) As String

            flt(0) = "SELECT * FROM vw_SC_ElencoTestate WHERE CodErogante = " & Format(CodE, "000")
            flt(1) = "SELECT * FROM Z_SCaRi WHERE CodErogante = " & Format(CodE, "000")
            If prtDate = "" Then
                vr = New VisualizzaReport("rptSCDettaglioVoci", path & "\Reports\L_DettaglioVoci.flxr", flt)
            Else
                flt(0) = flt(0) & " AND Modificata >= '" & prtDate & "'"
                vr = New VisualizzaReport("rptSCDettaglioVoci", path & "\Reports\L_DettaglioVoci.flxr", flt)
            End If
            vr.cambiaNome("Visualizza Report - Dettaglio voci di calcolo")
            CallForm(vr)
            vr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Form buttons, ribbon items and start-menu items all lead to the same two report procedures.
    ''' </summary>
    Private Sub btnET_Click(sender As Object, e As EventArgs) Handles btnET.Click
        CallElencoTestate()
    End Sub

    Private Sub btnDV_Click(sender As Object, e As EventArgs) Handles btnDV.Click
        CallDettaglioVoci()
    End Sub

    Private Sub rbnElencoTestate_Click(sender As Object, e As EventArgs) Handles rbnElencoTestate.Click
        CallElencoTestate()
    End Sub

    Private Sub rbnDettaglioVoci_Click(sender As Object, e As EventArgs) Handles rbnDettaglioVoci.Click
        CallDettaglioVoci()
    End Sub

    ''' <summary>
    ''' Closes the report viewer child, then calls SelettoreErogMain. The detail-report close below
    ''' does the same.
    ''' </summary>
    Private Sub rbnETchiudi_Click(sender As Object, e As EventArgs) Handles rbnETchiudi.Click
        DirectCast(ActiveMdiChild, VisualizzaReport).chiudi()
        SelettoreErogMain()
    End Sub

    Private Sub rbnDVchiudi_Click(sender As Object, e As EventArgs) Handles rbnDVchiudi.Click
        DirectCast(ActiveMdiChild, VisualizzaReport).chiudi()
        SelettoreErogMain()
    End Sub

    Private Sub btnSMET_Click(sender As Object, e As EventArgs) Handles rbnStartMenuET.Click
        CallElencoTestate()
    End Sub

    Private Sub btnSMDV_Click(sender As Object, e As EventArgs) Handles rbnStartMenuDV.Click
        CallDettaglioVoci()
    End Sub

#Region "Elenco Errori"

    ''' <summary>
    ''' For every header of the current erogante, the header's rows are loaded and each row is
    ''' converted to text and passed to check. Check reports problems by adding to descrizioneErrori
    ''' and Error_Warning. Whenever the list has grown past b, the row is added to the form with
    ''' entry riga. For example, if check adds one entry at the third row, the count becomes 1,
    ''' which is more than b = 0, so that row is shown with entry 0, and b and riga become 1.
    ''' </summary>
    Private Sub caricaElencoErrori(ByVal f As ElencoErrori)

        Dim daRi As New AppEroTableAdapters.Z_SCaRiTableAdapter
        Dim [daTe] As New _Z_ScaTeTableAdapters.Z_SCaTeTableAdapter
        Dim trRi As AppEro.Z_SCaRiDataTable
        Dim trTe As _Z_ScaTe.Z_SCaTeDataTable

        ' Both adapters share the GlobEro connection.
        daRi.Connection = GlobEro
        [daTe].Connection = GlobEro
        Try

            Dim text As String
            Dim riga, b As Integer
            riga = 0
            b = 0
            trTe = [daTe].GetDataCoVoeDescr(CodE)
            For i As Integer = 0 To trTe.Rows.Count - 1
                ' CoVo is converted to Short for the row query.
                trRi = daRi.GetDataBy11(CodE, CType(trTe.Rows(i)!CoVo, Short))
                'Si inizia ogni ciclo con un numero di righe esatto
                'quindi all'inizio di ogni ciclo si deve conoscere il numero
                'e la dimensione
                numeroRiga = trRi.Rows.Count
                b = 0
                riga = 0
                ' The lists are cleared for each header so that riga and b can restart at 0.
                descrizioneErrori.Clear() : Error_Warning.Clear()

                For j As Integer = 0 To trRi.Rows.Count - 1

                    text = ConvertR(trRi.Rows(j))
                    ' A row that converts to Nothing is passed to check as an empty string.
                    If IsNothing(text) Then
                        text = ""
                    End If
                    'a completamento del ciclo si deve conoscere
                    'il numero esatto di errori
                    Call check(trRi.Rows(j)!Nuri, text, trTe.Rows(i)!CoVo)
                    If descrizioneErrori.Count > b Then
                        f.AggiungiRiga(trRi.Rows(j)!Covo, trRi.Rows(j)!Nuri, Error_Warning(riga), text, descrizioneErrori(riga))
                        riga += 1
                        b += 1
                    End If
                Next
            Next

        Catch ex As Exception
            MsgBox("Si è verificato un problema in caricaElencoErrori - " & ex.Message)
        End Try
    End Sub

    Private Sub rbnEEchiudi_Click(sender As Object, e As EventArgs) Handles rbnEEchiudi.Click
        DirectCast(ActiveMdiChild, ElencoErrori).Chiudi()
        SelettoreErogMain()
    End Sub

    ''' <summary>
    ''' Asks for confirmation because the scan visits every item. If an error list is already the
    ''' active child it is reused, otherwise a new one is created. In both cases init, caricaDati
    ''' and the scan run before CallForm shows the form.
    ''' </summary>
    Private Sub rbnElencoErrori_Click(sender As Object, e As EventArgs) Handles rbnElencoErrori.Click
        Dim f As ElencoErrori
        Try
            Dim mg As MsgBoxResult
            mg = MsgBox("Attenzione! L'operazione di controllo potrebbe richiedere diversi minuti", vbYesNo + vbQuestion, "Procedere con il controllo?")
            If mg = vbYes Then
                If Not IsNothing(ActiveMdiChild) Then
                    If ActiveMdiChild.GetType().ToString() <> "Galrira.ElencoErrori" Then
                        f = New ElencoErrori
                        f.init()
                        f.caricaDati()
                        caricaElencoErrori(f)
                        CallForm(f)
                    Else
                        f = ActiveMdiChild
                        f.init()
                        f.caricaDati()
                        caricaElencoErrori(f)
                        CallForm(f)
                    End If
                Else
                    f = New ElencoErrori
                    f.init()
                    f.caricaDati()
                    caricaElencoErrori(f)
                    CallForm(f)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " SistemaElaborazione - rbnElencoErrori_Click", vbExclamation)
        End Try


    End Sub

    ''' <summary>
    ''' Clears the active error list and reruns the full command, which asks for confirmation again.
    ''' </summary>
    Private Sub rbnEEaggiorna_Click(sender As Object, e As EventArgs) Handles rbnEEaggiorna.Click
        DirectCast(ActiveMdiChild, ElencoErrori).clear()
        rbnElencoErrori_Click(sender, e)
    End Sub

#End Region

    ''' <summary>
    ''' Opens the comparison form. Both selector pairs are initialized for the current erogante, and
    ''' the "select" side is preset to the current item. The two selector panels are then made
    ''' visible.
    ''' </summary>
    Private Sub rbnGFconfronta_Click(sender As Object, e As EventArgs) Handles rbnGFconfronta.Click
        CodETemp = CodE
        Dim cv As ConfrontoVoci = New ConfrontoVoci(SelettoreCovDev1.Covo, CodETemp)
        SelettoreErog_select.init()
        SelettoreVoce_select.init(CodETemp)
        SelettoreVoce_select.Covo = SelettoreCovDev1.Covo
        SelettoreErog_Conf.init()
        SelettoreVoce_conf.init(CodETemp)
        pnl_ErogD_Selected.Visible = True
        pnl_ErogD_Conf.Visible = True
        CallForm(cv)
    End Sub

    ''' <summary>
    ''' Choosing an erogante reloads that side's item selector. CodETemp holds whichever side was
    ''' chosen last.
    ''' </summary>
    Private Sub eroganteSel() Handles SelettoreErog_select.EroganteScelta
        CodETemp = SelettoreErog_select.CodE
        SelettoreVoce_select.init(CodETemp)
    End Sub

    Private Sub eroganteConf() Handles SelettoreErog_Conf.EroganteScelta
        CodETemp = SelettoreErog_Conf.CodE
        SelettoreVoce_conf.init(CodETemp)
    End Sub

    ''' <summary>
    ''' The comparison receives the "conf" erogante and item first, then the "select" pair.
    ''' </summary>
    Private Sub RibbonButton4_Click(sender As Object, e As EventArgs) Handles RibbonButton4.Click
        DirectCast(ActiveMdiChild, ConfrontoVoci).eseguiConfronto(SelettoreErog_Conf.CodE, SelettoreVoce_conf.Covo, _
                                                   SelettoreErog_select.CodE, SelettoreVoce_select.Covo)
    End Sub

    ''' <summary>
    ''' Closes the comparison child, then calls SelettoreErogMain.
    ''' </summary>
    Private Sub RibbonButton3_Click(sender As Object, e As EventArgs) Handles RibbonButton3.Click
        DirectCast(ActiveMdiChild, ConfrontoVoci).Close()
        SelettoreErogMain()
    End Sub

    ''' <summary>
    ''' This and the next two handlers rearrange all MDI children: cascaded, tiled horizontally or
    ''' tiled vertically.
    ''' </summary>
    Private Sub rbnSovrapponi_Click(sender As Object, e As EventArgs) Handles rbnSovrapponi.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub rbnAffiancaOriz_Click(sender As Object, e As EventArgs) Handles rbnAffiancaOriz.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub rbnAffiancaVert_Click(sender As Object, e As EventArgs) Handles rbnAffiancaVert.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

End Class
