' Runs a tray-resident window with two areas: a monitor of server calls that pops tray balloons
' when a call's state changes, and a billing guide that lists completed activities, edits price
' lists and sends clients and invoices to the Fatture in Cloud service. Form1_Load reads the user
' from the registry and derives admin and disable flags from bits of the user's level. It then
' initialises whichever areas are enabled and hides the form to the tray. State changes reach
' Avvisi either through a query-notification manager or, when the queryNotification setting is not
' "1", through TimerAvvisi polling; Avvisi ends by refreshing the monitor grid. Massimizza and
' Minimizza show and hide the window and start or stop Timer1, the auto-refresh timer. Closing the
' window only hides it, and Esci is the one path that ends the process.
Imports System.Net
Imports RenvoLin.UtilDatabase
Imports FattureInCloud
Imports System.Data.SqlClient
Imports C1.Win.C1Ribbon
Public Class frmMonitor
    Dim chiudi As Boolean = False

    ''' <summary>
    ''' Values are page indexes of TabControl1, not ribbon tab indexes: the activities page is 0,
    ''' the monitor page is 1 and the price-list page is 2.
    ''' </summary>
    Private Enum tabOrder
        tMonitor = 1
        tAttivitaSvolte = 0
        tListino = 2
    End Enum
    Private qnm1 As RenvoLin.QueryNotificationManager
    ''' <summary>
    ''' Declared WithEvents so that Avvisi can handle its tabellaModificata event. It is created in
    ''' init_Monitor only when query notifications are enabled; otherwise it stays Nothing and
    ''' TimerAvvisi does the polling instead.
    ''' </summary>
    Private WithEvents qnmAvvisi As RenvoLin.QueryNotificationManager
    ''' <summary>
    ''' Timer1 is stopped here because it is started only when the window is shown, in Massimizza.
    ''' One of the two alert sources is chosen: the notification manager watches the Stato column of
    ''' Y_ChiamateServer, or TimerAvvisi is started through AttivaTimer's Avvisi flag.
    ''' </summary>
    Private Sub init_Monitor()
        Try

            Me.Vw_Y_ChiamateServerTableAdapter.Connection.ConnectionString = connectionString
            Me.Vw_Y_MonitorAllTableAdapter.Connection.ConnectionString = connectionString

            DisattivaTimer(Me.Timer1)

            If queryNotification() Then

                qnmAvvisi = New RenvoLin.QueryNotificationManager(globSVR, "APWGEN", "", "")
                qnmAvvisi.inizializzaHandler("SELECT Stato FROM dbo.[Y_ChiamateServer]")
                DisattivaTimer(Me.TimerAvvisi)
            Else
                AttivaTimer(TimerAvvisi, True)
            End If
            ' Setting these boxes raises their CheckedChanged handlers only if the value actually
            ' changes. The daily box puts today's date filter on the grid, and the user box
            ' triggers the first AggiornaDati_Mon.
            Me.rbn_Mon_chk_giornaliere.Checked = True
            Me.rbn_Mon_chk_utente.Checked = True
            Me.tabMonitor.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The setting is read again on every call, so a change in the configuration table takes effect
    ''' the next time the window is shown or auto-refresh is toggled. Any value other than "1" means
    ''' timer polling is used.
    ''' </summary>
    Private Function queryNotification() As Boolean
        Dim TbConf As New RenvoLin.clsTbConf(connectionString)
        Dim Rit As Boolean = False

        If TbConf.GetValore("queryNotification", 0, "", Nothing) = "1" Then
            Rit = True
        Else
            Rit = False
        End If

        Return Rit
    End Function
    ''' <summary>
    ''' Reloads both monitor views into APWGENDataSet. When "only my calls" is checked, the call
    ''' list is filled for the current IDutente; otherwise it is filled for all users. The grid's
    ''' first visible row is saved before the reset and restored afterwards, so a periodic refresh
    ''' does not scroll the user back to the top. Errors are swallowed and reported only through the
    ''' False return value.
    ''' </summary>
    Private Function AggiornaDati_Mon() As Boolean
        Dim ret As Boolean = False
        Try
            Dim ris1 As Integer = Grid_Mon_Master.FirstRow

            If Me.rbn_Mon_chk_utente.Checked Then
                Me.APWGENDataSet.Reset()
                Me.Vw_Y_ChiamateServerTableAdapter.FillByIDutente(Me.APWGENDataSet.vw_Y_ChiamateServer, G_ConstVar.Utente.IDutente)
                Me.Vw_Y_MonitorAllTableAdapter.Fill(Me.APWGENDataSet.vw_Y_MonitorAll)
                Me.Grid_Mon_Master.FirstRow = ris1
            Else
                Me.Vw_Y_ChiamateServerTableAdapter.ClearBeforeFill = True
                Me.Vw_Y_MonitorAllTableAdapter.ClearBeforeFill = True
                Me.APWGENDataSet.Reset()
                Me.Vw_Y_ChiamateServerTableAdapter.Fill(Me.APWGENDataSet.vw_Y_ChiamateServer)
                Me.Vw_Y_MonitorAllTableAdapter.Fill(Me.APWGENDataSet.vw_Y_MonitorAll)
                Me.Grid_Mon_Master.FirstRow = ris1
            End If


            ret = True
        Catch ex As Exception
            ret = False
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Runs on a table-change notification, on every fifth TimerAvvisi tick, on a manual refresh
    ''' and on TimerRicontrolla. It reads the current user's calls into separate adapters and a
    ''' separate table, so the grid's dataset is not touched until AggiornaDati_Mon runs at the end.
    ''' That final refresh runs even if this part throws, because the Catch is empty.
    ''' </summary>
    Private Sub Avvisi() Handles qnmAvvisi.tabellaModificata
        Try
            Dim Vw_Y_ChiamateServerTableAdapter2 As New APWGENDataSet2TableAdapters.vw_Y_ChiamateServerTableAdapter
            Dim Y_ChiamateServerTableAdapter As New APWGENDataSetTableAdapters.Y_ChiamateServerTableAdapter
            Dim Vw_Y_ChiamateServerDataTable2 As New APWGENDataSet2.vw_Y_ChiamateServerDataTable
            Dim i As Integer
            Dim n As Integer
            Vw_Y_ChiamateServerTableAdapter2.Connection.ConnectionString = connectionString
            Y_ChiamateServerTableAdapter.Connection.ConnectionString = connectionString
            Vw_Y_ChiamateServerDataTable2 = Vw_Y_ChiamateServerTableAdapter2.GetData(G_ConstVar.Utente.IDutente)
            If Vw_Y_ChiamateServerDataTable2.Rows.Count > 0 Then
                For n = 0 To Vw_Y_ChiamateServerDataTable2.Rows.Count - 1
                    ' States 0 and 1000 are treated as still pending. Any other state produces one
                    ' balloon per row, with the Info icon for 2000 and the Error icon otherwise.
                    ' Example: a row in state 2000 for "Tabulati Personalizzati" shows an Info
                    ' balloon, calls UpdateQuery for its session, and then saves its file through
                    ' SalvataggioFile.
                    If (Vw_Y_ChiamateServerDataTable2.Rows(n)!Stato <> 0 And Vw_Y_ChiamateServerDataTable2.Rows(n)!Stato <> 1000) Then
                        APP_Monitor.ShowBalloonTip(5000, Vw_Y_ChiamateServerDataTable2.Rows(n)!Attivita, Vw_Y_ChiamateServerDataTable2.Rows(n)!TStato & vbCrLf & "Erogante: " & Vw_Y_ChiamateServerDataTable2.Rows(n)!ElencoErog, IIf(Vw_Y_ChiamateServerDataTable2.Rows(n)!Stato = 2000, ToolTipIcon.Info, ToolTipIcon.Error))
                        Y_ChiamateServerTableAdapter.UpdateQuery(Vw_Y_ChiamateServerDataTable2.Rows(n)!CodiceSessione)
                        If Vw_Y_ChiamateServerDataTable2.Rows(n)!Attivita = "Tabulati Personalizzati" And Vw_Y_ChiamateServerDataTable2.Rows(n)!Stato = 2000 Then
                            SalvataggioFile(Vw_Y_ChiamateServerDataTable2.Rows(n)!CodiceSessione, Vw_Y_ChiamateServerDataTable2.Rows(n)!Parametri, "")
                        End If


                    Else
                        ' At least one call is still pending, so TimerRicontrolla is armed and
                        ' Avvisi runs again on its next tick. Armed or not, the remaining rows are
                        ' still processed.
                        If Not TimerRicontrolla.Enabled Then
                            TimerRicontrolla.Enabled = True
                            TimerRicontrolla.Start()
                        End If

                    End If

                Next
            Else
                ' The user has no calls in the view, so any pending recheck is cancelled.
                If TimerRicontrolla.Enabled Then
                    TimerRicontrolla.Stop()
                    TimerRicontrolla.Enabled = False
                End If
            End If
        Catch ex As Exception

        End Try

        AggiornaDati_Mon()
    End Sub

    ''' <summary>
    ''' The timer is stopped before Avvisi runs, so each arming produces a single recheck. Avvisi
    ''' re-arms it only if pending rows remain.
    ''' </summary>
    Private Sub ricontrollaAvvisi() Handles TimerRicontrolla.Tick
        TimerRicontrolla.Stop()
        TimerRicontrolla.Enabled = False
        Avvisi()
    End Sub

    Private Sub rbn_ResetFiltri_Click(sender As Object, e As EventArgs) Handles rbn_Mon_ResetFiltri.Click
        ' Switching FilterActive off and on resets the grid's filter bar before the column filters
        ' are cleared one by one.
        Me.Grid_Mon_Master.FilterActive = False
        Me.Grid_Mon_Master.FilterActive = True
        Me.Grid_Mon_Master.AllowFilter = True

        Me.Grid_Mon_Master.Columns("Utente").FilterText = ""
        Me.Grid_Mon_Master.Columns("Archivio").FilterText = ""
        Me.Grid_Mon_Master.Columns("Attività").FilterText = ""
        Me.Grid_Mon_Master.Columns("Stato").FilterText = ""
        Me.Grid_Mon_Master.Columns("Inserimento").FilterText = ""
        Me.Grid_Mon_Master.Columns("Data Stato").FilterText = ""


        ' The box is toggled False then True because assigning True to a box that is already
        ' checked raises no CheckedChanged. The second change puts the today filter back on the
        ' Inserimento column.
        Me.rbn_Mon_chk_giornaliere.Checked = False
        Me.rbn_Mon_chk_giornaliere.Checked = True
    End Sub

    Private Sub rbn_chk_giornaliere_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_Mon_chk_giornaliere.CheckedChanged
        If rbn_Mon_chk_giornaliere.Checked Then
            ' The filter text is today's date in the current culture's short format, so it matches
            ' only if the Inserimento column is displayed in that same format.
            Me.Grid_Mon_Master.Columns("Inserimento").FilterText = DateTime.Now.ToShortDateString()
        Else
            Me.Grid_Mon_Master.Columns("Inserimento").FilterText = ""
        End If
    End Sub

    Private Sub rbn_chk_utente_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_Mon_chk_utente.CheckedChanged
        AggiornaDati_Mon()
    End Sub

    ''' <summary>
    ''' Each time the window is restored, the server, user name and user ID are read again from the
    ''' registry, so changes made there are seen without a restart. A missing IDutente becomes -1.
    ''' </summary>
    Private Sub frmMonitor_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.WindowState <> FormWindowState.Minimized Then
            globSVR = GetSetting("ZalberixPagPLUS", "Settings", "Server", "")
            G_ConstVar.Utente.Nome = GetSetting("ZalberixPagPLUS", "Settings", "User", "")
            G_ConstVar.Utente.IDutente = CInt(GetSetting("ZalberixPagPLUS", "Settings", "IDutente", -1))
        End If
    End Sub

    ''' <summary>
    ''' The late-bound sender.row gives the clicked row, and its CodiceSessione Guid opens the log
    ''' detail dialog. Top-most is dropped while the dialog is open so the dialog is not covered by
    ''' this window.
    ''' </summary>
    Private Sub C1TrueDBGridMaster_DoubleClick(sender As Object, e As EventArgs) Handles Grid_Mon_Master.DoubleClick
        Dim rigaX As Integer = sender.row
        Dim CodSess As Guid = Grid_Mon_Master.Item(rigaX, "CodiceSessione")
        Using frmDett As New frmLogDettaglio(CodSess)
            SetTopMost(Me, False)
            frmDett.ShowDialog()
            SetTopMost(Me, True)
        End Using
    End Sub

    Private Sub C1TrueDBGridMaster_Click(sender As Object, e As EventArgs) Handles Grid_Mon_Master.Click
        Dim rigaX As Integer = sender.row
    End Sub

    ''' <summary>
    ''' APP_Monitor is the tray NotifyIcon, so clicking one of its balloons or double-clicking the
    ''' icon brings the window back.
    ''' </summary>
    Private Sub APP_Monitor_BalloonTipClicked(sender As Object, e As EventArgs) Handles APP_Monitor.BalloonTipClicked
        Massimizza()
    End Sub
    ''' <summary>
    ''' Tick counter that only TimerAvvisi_Tick uses. Avvisi runs on every fifth tick, after which
    ''' the count goes back to 0.
    ''' </summary>
    Dim i As Integer
    Private Sub TimerAvvisi_Tick(sender As Object, e As EventArgs) Handles TimerAvvisi.Tick
        i = i + 1
        If i = 5 Then
            Avvisi()
            i = 0
        End If
    End Sub

    Private Sub APP_Monitor_DoubleClick(sender As Object, e As EventArgs) Handles APP_Monitor.DoubleClick
        Massimizza()
    End Sub

    Private Sub tsmApriConsole_Click(sender As Object, e As EventArgs) Handles tsmApriMonitor.Click
        Massimizza()
        Me.C1Ribbon1.SelectedTabIndex = 0
    End Sub

    ''' <summary>
    ''' Handles both the refresh button and Timer1.Tick. Timer1 runs only while the window is
    ''' visible, auto-refresh is checked and query notifications are off.
    ''' </summary>
    Private Sub rbn_Aggiorna_Click(sender As Object, e As EventArgs) Handles rbn_Mon_Aggiorna.Click, Timer1.Tick
        AggiornaDati_Mon()
        Avvisi()
    End Sub

    ''' <summary>
    ''' Selecting a ribbon tab brings up the matching TabControl1 page through the tabOrder values.
    ''' </summary>
    Private Sub tabMonitor_Select(sender As Object, e As EventArgs) Handles tabMonitor.Select
        TabControl1.SelectedIndex = tabOrder.tMonitor
    End Sub

    Private Sub rbn_Mon_Cancella_Click(sender As Object, e As EventArgs) Handles rbn_Mon_Cancella.Click
        Dim ID As Guid, i As Integer
        For i = 0 To gridFlex_GaF_AttivitaSvolte.Rows.Count - 1
            If gridFlex_GaF_AttivitaSvolte.IsCellSelected(i, 1) Then ID = gridFlex_GaF_AttivitaSvolte.Item(i, "CodiceSessione")

        Next
    End Sub

    'GUIDA ALLA FATTURA


    Private Sub rbn_GaF_AttivitaSvolta_Click(sender As Object, e As EventArgs) Handles rbn_GaF_AddAttivitaSvolta.Click
        ' The activities list is reloaded after the dialog closes, whether or not anything was
        ' added.
        Using frmAdd As New frmAddAttivitaSvolta
            SetTopMost(Me, False)
            frmAdd.ShowDialog()
            SetTopMost(Me, True)
        End Using
        AggiornaDati_GaF_AttivitaSvolte()
    End Sub
    ''' <summary>
    ''' The price list belongs only to admins, so non-admins refresh only the activity list.
    ''' </summary>
    Private Sub rbn_GaF_Aggiorna_Click(sender As Object, e As EventArgs) Handles rbn_GaF_Aggiorna.Click
        AggiornaDati_GaF_AttivitaSvolte()
        If G_ConstVar.Utente.adminGAF Then
            AggiornaDati_GaF_Listino()
        End If
    End Sub

    ''' <summary>
    ''' One confirmation covers the whole deletion. A row counts as selected when its cell in column
    ''' 1 is selected. Rows not yet invoiced are deleted without further questions. An invoiced row
    ''' is deleted only by an adminGAF user who confirms that row individually; for other users a
    ''' message is shown and the row stays.
    ''' </summary>
    Private Sub rbn_GaF_CancellaAttSvolta_Click(sender As Object, e As EventArgs) Handles rbn_GaF_CancellaAttSvolta.Click
        Dim i As Integer
        Dim attID As Integer
        Dim GAFAttSvoltaTS As New APWGEN_GFTableAdapters.GF_AttivitaSvolteTableAdapter
        GAFAttSvoltaTS.Connection.ConnectionString = G_ConstVar.connectionString

        Dim ris As MsgBoxResult = MsgBox("Attenzione, stai cercando di cancellare le attività svolte, confermi operazione?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
        If ris <> MsgBoxResult.Yes Then Exit Sub
        For i = 0 To gridFlex_GaF_AttivitaSvolte.Rows.Count - 1
            If gridFlex_GaF_AttivitaSvolte.IsCellSelected(i, 1) Then
                If Not gridFlex_GaF_AttivitaSvolte.Item(i, "fatturato") Then
                    attID = gridFlex_GaF_AttivitaSvolte.Item(i, "ID")
                    GAFAttSvoltaTS.DeleteQuery(attID)
                Else
                    Dim confermaCanc As MsgBoxResult
                    If G_ConstVar.Utente.adminGAF Then
                        confermaCanc = MsgBox("Attenzione, stai cercando di cancellare un'attività fatturata, continuare?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                        Select Case confermaCanc
                            Case MsgBoxResult.No
                                Continue For
                            Case MsgBoxResult.Yes
                                attID = gridFlex_GaF_AttivitaSvolte.Item(i, "ID")
                                GAFAttSvoltaTS.DeleteQuery(attID)
                        End Select
                    Else
                        confermaCanc = MsgBox("Non hai permessi sufficienti per rimuovere un'attività fatturata", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                    End If
                End If
            End If
        Next

        AggiornaDati_GaF_AttivitaSvolte()
    End Sub
    ''' <summary>
    ''' Admins load every user's completed activities, and other users load only their own by
    ''' IDutente. The dataset is reset only while the grid is hidden. Errors are shown in a message
    ''' box and reported through the False return value.
    ''' </summary>
    Private Function AggiornaDati_GaF_AttivitaSvolte() As Boolean
        Dim ret As Boolean = False
        Try


            Me.Vw_GF_AttivitaSvolteTableAdapter.ClearBeforeFill = True


            If G_ConstVar.Utente.adminGAF Then
                If Not gridFlex_GaF_AttivitaSvolte.Visible Then
                    APWGEN_GF.Reset() 'SE IL GRID è NON VISIBILE significa che devo aggiornare i dati, lo resetto 
                End If
                Me.Vw_GF_AttivitaSvolteTableAdapter.Fill(Me.APWGEN_GF.vw_GF_AttivitaSvolte)
            Else
                If Not gridFlex_GaF_AttivitaSvolte.Visible Then
                    APWGEN_GF.Reset() 'SE IL GRID è NON VISIBILE significa che devo aggiornare i dati, lo resetto 
                End If
                Me.Vw_GF_AttivitaSvolteTableAdapter.FillBy(Me.APWGEN_GF.vw_GF_AttivitaSvolte, G_ConstVar.Utente.IDutente)
            End If

            ret = True
        Catch ex As Exception
            MsgBox(ex.Message)
            ret = False
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Opens the edit dialog for the activity ID of the clicked row, then reloads the list so the
    ''' edits show.
    ''' </summary>
    Private Sub gridFlex_GaF_AttivitaSvolte_DoubleClick(sender As Object, e As EventArgs) Handles gridFlex_GaF_AttivitaSvolte.DoubleClick
        Dim row As Integer = sender.row
        Dim attID As Integer = gridFlex_GaF_AttivitaSvolte.Item(row, "ID")
        Using frmAdd As New frmAddAttivitaSvolta(attID)
            SetTopMost(Me, False)
            frmAdd.ShowDialog()
            SetTopMost(Me, True)
        End Using
        AggiornaDati_GaF_AttivitaSvolte()

    End Sub
    Private Sub rbn_GaF_visualizzaAmministrazione_Click(sender As Object, e As EventArgs)
        AggiornaDati_GaF_Listino()
        tabControl1.SelectedIndex = tabOrder.tListino
        Me.Vw_GF_AttivitaListinoTableAdapter.Connection.ConnectionString = G_ConstVar.connectionString

    End Sub
    Private Sub cmbErogante_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbErogante.SelectedIndexChanged
        AggiornaDati_GaF_Listino()
    End Sub

    ''' <summary>
    ''' An erogante code of 0 means the standard price list. In that case the agreed-price column is
    ''' hidden because it applies only to a single erogante's list. Either way, the grid ends up
    ''' sorted ascending on column 2.
    ''' </summary>
    Private Function AggiornaDati_GaF_Listino() As Boolean

        Dim ret As Boolean

        Me.Vw_GF_AttivitaListinoTableAdapter.Connection.ConnectionString = G_ConstVar.connectionString
        Dim codErog As Integer = cmbErogante.SelectedValue

        If codErog = 0 Then
            Me.Vw_GF_AttivitaListinoTableAdapter.FillByErog(APWGEN_GF2.vw_GF_AttivitaListino, 0)
            gridFlex_GaF_AttivitaListino.Cols("Prezzo Concordato").Visible = False
        Else
            Me.Vw_GF_AttivitaListinoTableAdapter.FillByErog(APWGEN_GF2.vw_GF_AttivitaListino, codErog)
            gridFlex_GaF_AttivitaListino.Cols("Prezzo Concordato").Visible = True
        End If

        gridFlex_GaF_AttivitaListino.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, 2)

        Return ret

    End Function

    ''' <summary>
    ''' Null cells become "" or False before they reach a dialog. A positive erogante code opens
    ''' that client's agreed-price editor, and 0 opens the standard activity editor. For any other
    ''' code no dialog opens and the list is only reloaded.
    ''' </summary>
    Private Sub grid_GaF_AttivitaListino_DoubleClick(sender As Object, e As EventArgs) Handles gridFlex_GaF_AttivitaListino.DoubleClick
        Dim codEroganteSel As Integer = cmbErogante.SelectedValue
        Dim row As Integer = sender.row
        Dim attID As Integer = gridFlex_GaF_AttivitaListino.Item(row, "ID")
        Dim attIsPercentuale As Boolean = IIf(IsDBNull(gridFlex_GaF_AttivitaListino.Item(row, "isPercentuale")), False, gridFlex_GaF_AttivitaListino.Item(row, "isPercentuale"))
        If codEroganteSel > 0 Then 'LISTINO CLIENTE
            Dim prConc As String = IIf(IsDBNull(gridFlex_GaF_AttivitaListino.Item(row, "Prezzo Concordato")), "", gridFlex_GaF_AttivitaListino.Item(row, "Prezzo Concordato"))
            Using frmAdd As New frmEditListino(codEroganteSel, attID, prConc, attIsPercentuale)
                SetTopMost(Me, False)
                frmAdd.ShowDialog()
                SetTopMost(Me, True)
            End Using

        ElseIf codEroganteSel = 0 Then ' LISTINO STANDARD
            Dim prcStandard As String = IIf(IsDBNull(gridFlex_GaF_AttivitaListino.Item(row, "Prezzo Standard")), "", gridFlex_GaF_AttivitaListino.Item(row, "Prezzo Standard"))
            Dim attIsPeriodo As Boolean = IIf(IsDBNull(gridFlex_GaF_AttivitaListino.Item(row, "isPeriodo")), False, gridFlex_GaF_AttivitaListino.Item(row, "isPeriodo"))

            Using frmAdd As New frmEditAttivita(attID, prcStandard, attIsPeriodo, attIsPercentuale)
                SetTopMost(Me, False)
                frmAdd.ShowDialog()
                SetTopMost(Me, True)
            End Using
        End If
        AggiornaDati_GaF_Listino()
    End Sub

    Private Sub rbn_GaF_AddAttivita_Click(sender As Object, e As EventArgs) Handles rbn_GaF_AddAttivita.Click
        Using frmAdd As New frmEditAttivita
            SetTopMost(Me, False)
            frmAdd.ShowDialog()
            SetTopMost(Me, True)
        End Using
        AggiornaDati_GaF_Listino()
    End Sub

    ''' <summary>
    ''' The combo text tells which list is shown. On the standard list, each selected ID is first
    ''' removed from the price lists, which per the warning includes the personalised ones, and then
    ''' from the activities. On a personalised list, only that erogante's price row for the ID is
    ''' removed.
    ''' </summary>
    Private Sub rbn_GaF_RimuoviVoce_Click(sender As Object, e As EventArgs) Handles rbn_GaF_RimuoviVoce.Click
        Dim i As Integer
        Dim attID As Integer

        Dim GAFAttivitaTS As New APWGEN_GFTableAdapters.GF_AttivitaTableAdapter
        Dim GAFListinoTS As New APWGEN_GFTableAdapters.GF_ListinoTableAdapter
        GAFAttivitaTS.Connection.ConnectionString = G_ConstVar.connectionString
        GAFListinoTS.Connection.ConnectionString = G_ConstVar.connectionString

        If Me.cmbErogante.Text = "*LISTINO STANDARD*" Then
            Dim ris As MsgBoxResult = MsgBox("Attenzione, stai cercando di cancellare una voce dal listino standard." & vbCrLf & "Eliminandola cancellerai la voce anche dai listini personalizzati." & vbCrLf & "Confermi l'operazione?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
            If ris <> MsgBoxResult.Yes Then Exit Sub
            For i = 0 To gridFlex_GaF_AttivitaListino.Rows.Count - 1
                If gridFlex_GaF_AttivitaListino.IsCellSelected(i, 1) Then
                    attID = gridFlex_GaF_AttivitaListino.Item(i, "ID")
                    GAFListinoTS.DeleteQueryByID(attID)
                    GAFAttivitaTS.DeleteQueryByID(attID)
                End If
            Next
            AggiornaDati_GaF_Listino()
        Else
            Dim ris As MsgBoxResult = MsgBox("Attenzione, stai cercando di cancellare una voce da un listino personalizzato." & vbCrLf & "Non verranno apportate modifiche al listino standard." & vbCrLf & "Confermi l'operazione?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
            If ris <> MsgBoxResult.Yes Then Exit Sub

            For i = 0 To gridFlex_GaF_AttivitaListino.Rows.Count - 1
                If gridFlex_GaF_AttivitaListino.IsCellSelected(i, 1) Then
                    attID = gridFlex_GaF_AttivitaListino.Item(i, "ID")
                    GAFListinoTS.DeleteQueryByIDCodE(attID, cmbErogante.SelectedValue)
                End If
            Next

            AggiornaDati_GaF_Listino()

        End If
    End Sub


    ''''''''''''Report attività giorno per giorno
    Private Sub rbn_GaF_StampeAttivitaDaFatturare_Click(sender As Object, e As EventArgs) Handles rbn_GaF_StampeAttivitaDaFatturare.Click
        ' These variables are the results of the selection dialog. frmSelezionaEroganti.init is
        ' expected to fill them, and if cdGaFErog is still empty afterwards nothing was chosen and
        ' no report is produced.
        Dim cdGaFErog As String = ""
        Dim codErog As Integer
        Dim dtFatt As String = ""
        Dim dtRepDate As String = ""
        Dim visNota As Boolean = False
        Dim tipoRep As Integer
        Dim prcExtra As String = ""

        Dim frmSelEroganti As New frmSelezionaEroganti
        SetTopMost(Me, False)
        frmSelEroganti.init(cdGaFErog, codErog, dtFatt, dtRepDate, visNota, prcExtra)
        frmSelEroganti.Dispose()
        SetTopMost(Me, True)

        If cdGaFErog <> "" Then
            ' Report type 2 is the variant with notes, and type 1 is the one without.
            If visNota Then
                tipoRep = 2
            Else
                tipoRep = 1
            End If
            ' A numeric extra percentage is turned into a fraction before formatting. For example,
            ' "15" becomes 15 / 100 = 0.15, which then goes through PuntoToVirgola. A non-numeric
            ' value is passed on unchanged.
            If IsNumeric(prcExtra) Then
                prcExtra = APWUtility.Utilità.PuntoToVirgola(prcExtra / 100, True)

            End If
            VisualizzaReport(tipoRep, cdGaFErog, codErog, dtFatt, dtRepDate, prcExtra, Me, 0D, False, "", "") 'Chiamo la funzione che richiama e gestisce il report
        End If
    End Sub

    Private Sub rbn_GaF_ApriSito_Click(sender As Object, e As EventArgs) Handles rbn_GaF_ApriSito.Click
        System.Diagnostics.Process.Start("https://secure.fattureincloud.it/situation")
    End Sub

    ''' <summary>
    ''' Fills the temporary print tables that frmFicFatture reads. Groups 701 and 702 are cleared
    ''' first so no rows from an earlier run remain. Group 701 then gets one header record with the
    ''' client's Piva, Rags and SDI, read through connectionStringEro. Group 702 gets one record per
    ''' selected activity, numbered from 1. UpdateDT is called after each record so its fields are
    ''' written before the next Addnew.
    ''' </summary>
    Private Sub SalvaDatiInTMP(CodErogante As Integer, AttivitaSelezionate As List(Of String))
        Dim cSt As New clsStampeTemporanee
        Dim n As Integer = 0
        Dim dr As SqlDataReader = Nothing
        Dim conn As New SqlConnection(connectionString)
        Dim conn2 As New SqlConnection(connectionStringEro)

        cSt.Delete(701, 0)
        cSt.Delete(702, 0)
        cSt.Addnew(CodErogante, 0L, 701, 0, 0)

        'Dati cliente Fattura
        EseguiSQLRS("SELECT Piva, Rags, SDI " & _
                         "FROM G_AnaErog INNER Join G_AnaErog2 ON G_AnaErog.CodErogante = G_AnaErog2.CodErogante " & _
                         "WHERE G_AnaErog.CodErogante = " & CodErogante, dr, conn2)
        If dr.Read = True Then
            cSt.AddField("TMP001", APWUtility.Utilità.Nz(dr("Piva"), "", True))
            cSt.AddField("TMP002", APWUtility.Utilità.Nz(dr("Rags"), "", True))
            cSt.AddField("TMP003", APWUtility.Utilità.Nz(dr("SDI"), "", True))
        End If
        dr.Close()
        cSt.UpdateDT()

        For Each Attivita In AttivitaSelezionate
            n = n + 1
            cSt.Addnew(CodErogante, 0L, 702, n, 0)
            cSt.AddField("n01", Attivita)


            ' Totale is computed in SQL with nulls counted as 0; for example, 3 units at a price
            ' of 20 give 60. When IsPeriodo is 1, SPeriodo is the 7 characters of Periodo starting
            ' at position 4; otherwise it is the whole Periodo.
            EseguiSQLRS(
                "SELECT Utente, Erogante, [Data Inserimento], Quantità, Periodo, Nota, Fatturato, [N° Fattura], [Data Fattura], IdUtente, CodErogante, ID, " &
                " Attivita, IsPeriodo, Prezzo_Standard, Prezzo_Listino, Prezzo_Applicato, ISNULL(Quantità, 0) * ISNULL(Prezzo_Applicato, 0) AS Totale, " &
                " CASE IsPeriodo WHEN 1 THEN SUBSTRING(Periodo , 4 , 7) WHEN 0 THEN Periodo END AS SPeriodo " &
                "FROM vw_GF_AttivitaSvolte " &
                " WHERE CodErogante = " & CodErogante & " AND ID = " & Attivita, dr, conn)

            If dr.Read = True Then
                cSt.AddField("TMP001", APWUtility.Utilità.Nz(dr("Attivita"), "", True))
                cSt.AddField("TMP002", APWUtility.Utilità.Nz(dr("SPeriodo"), "", True))
                cSt.AddField("TMP003", APWUtility.Utilità.Nz(dr("Quantità"), 0, True))
                cSt.AddField("TMP004", APWUtility.Utilità.Nz(dr("Prezzo_Applicato"), 0, True))
                cSt.AddField("TMP005", APWUtility.Utilità.Nz(dr("Totale"), 0, True))
                cSt.AddField("TMP006", APWUtility.Utilità.Nz(dr("Nota"), "", True))
            End If
            dr.Close()
            cSt.UpdateDT()
        Next
    End Sub

    ''' <summary>
    ''' Async so that the window stays responsive while each client is sent. The selected erogante
    ''' codes arrive as one comma-separated string. A single ClienteV2Send object is reused for
    ''' every erogante, and each field is overwritten before each send. A code with no anagrafica
    ''' row is skipped and appears in neither result list. A non-numeric code makes CInt throw,
    ''' which ends the loop in the outer Catch.
    ''' </summary>
    Private Async Sub rbn_GaF_CaricaClientiFiC_Click(sender As Object, e As EventArgs) Handles rbn_GaF_CaricaClientiFiC.Click
        Dim cdGaFErog As String = ""
        Dim frmSelEroganti As New frmSelezionaEroganti
        Dim cliente As New FattureInCloud.ClienteV2Send
        Dim messaggio As String = ""
        Dim clientiInseriti As New List(Of String)
        Dim clientiNonInseriti As New List(Of String)
        Dim i As Integer = 0

        SetTopMost(Me, False)
        frmSelEroganti.init(cdGaFErog)
        frmSelEroganti.Dispose()
        SetTopMost(Me, True)

        Try
            If cdGaFErog <> "" Then
                Dim taAnaErog As New DataSet1TableAdapters.G_AnaErogTableAdapter
                taAnaErog.Connection.ConnectionString = G_ConstVar.connectionString
                Dim dtAnaErog As New DataSet1.G_AnaErogDataTable
                Dim eroganti() As String = cdGaFErog.Split(","c)
                Dim fic As New FattureInCloud.FattureInCloud(G_ConstVar.ficParametri.UID, G_ConstVar.ficParametri.KEY, G_ConstVar.ficParametri.Token, G_ConstVar.ficParametri.CompanyID)

                i = 0
                For Each codErog As String In eroganti
                    dtAnaErog = taAnaErog.GetDataByCodErogante(CInt(codErog))
                    If dtAnaErog.Rows.Count > 0 Then
                        cliente.tax_code = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("PiCf"), "", True)
                        ' The client type comes from the length of the tax code: 11 characters are
                        ' sent as a company (the length of an Italian VAT number), 16 as a person
                        ' (the length of a personal fiscal code), and any other length leaves the
                        ' type unset.
                        Select Case cliente.tax_code.Length
                            Case 11
                                cliente.type = "company"
                            Case 16
                                cliente.type = "person"
                            Case Else
                                cliente.type = Nothing
                        End Select
                        cliente.country = "Italia"
                        cliente.default_payment_terms_type = "standard"
                        cliente.name = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Rags"), "", True)
                        cliente.first_name = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Reno"), "", True)
                        cliente.last_name = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Ragn"), "", True)
                        cliente.vat_number = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Piva"), "", True)
                        cliente.phone = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Ntel"), "", True)
                        cliente.fax = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Nfax"), "", True)
                        cliente.email = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Emai"), "", True)
                        cliente.certified_email = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("PEC"), "", True)
                        cliente.address_street = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Indl"), "", True)
                        cliente.address_postal_code = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Capl"), "", True)
                        cliente.address_city = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Coml"), "", True)
                        cliente.address_province = APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("Prol"), "", True)
                        cliente.default_vat = New FattureInCloud.DefaultVatClass

                        ' Only an HTTP 200 response counts as inserted. Any other status puts the
                        ' client in the failure list, which is reported after all codes have been
                        ' tried.
                        If Await fic.ClienteInserisciV2(cliente) = HttpStatusCode.OK Then
                            clientiInseriti.Add(cliente.name & " - " & APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("CodErogante"), "", True))
                        Else
                            clientiNonInseriti.Add(cliente.name & " - " & APWUtility.Utilità.Nz(dtAnaErog.Rows(0)("CodErogante"), "", True))
                        End If
                    End If
                    i = i + 1
                Next

                If clientiNonInseriti.Count > 0 Then
                    messaggio = "Attenzione! I seguenti clienti NON sono stati caricati:" & vbCrLf
                    For i = 0 To clientiNonInseriti.Count - 1
                        messaggio = messaggio & vbTab & clientiNonInseriti(i).ToString & vbCrLf
                    Next
                    messaggio &= vbCrLf & "Verificare che i dati inseriti nelle anagrafiche siano corretti"
                    messaggio &= vbCrLf & "Clienti registrati:"
                    For i = 0 To clientiInseriti.Count - 1
                        messaggio = messaggio & vbTab & clientiInseriti(i).ToString & vbCrLf
                    Next
                    MsgBox(messaggio, MsgBoxStyle.Critical, "Errore di inserimento")
                Else
                    MsgBox("Dati inseriti correttamente su fattureincloud.it", MsgBoxStyle.Information, "Inserimento completato")
                    messaggio = "Clienti registrati:"
                    For i = 0 To clientiInseriti.Count - 1
                        messaggio = messaggio & vbTab & clientiInseriti(i).ToString & vbCrLf
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in procedure rbn_GaF_CaricaClientiFiC_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Collects the IDs of selected, visible, not yet invoiced rows, which must all belong to one
    ''' erogante. CodErogante takes the first row's code. A different code on a later row sets it to
    ''' -1 and moves i to the last index so the loop ends. For example, rows of erogante 12, 12 and
    ''' 15 give -1. If no row qualifies, the code stays 0. Both cases lead to the warning.
    ''' </summary>
    Private Sub rbn_GaF_CaricaFattureFiC_Click(sender As Object, e As EventArgs) Handles rbn_GaF_CaricaFattureFiC.Click
        Dim AttivitaSelezionate As New List(Of String)
        Dim i As Integer

        Dim CodErogante As Integer
        For i = 0 To gridFlex_GaF_AttivitaSvolte.Rows.Count - 1
            If gridFlex_GaF_AttivitaSvolte.IsCellSelected(i, 1) AndAlso gridFlex_GaF_AttivitaSvolte.Rows(i).Visible AndAlso Not gridFlex_GaF_AttivitaSvolte.Item(i, "fatturato") Then
                AttivitaSelezionate.Add(gridFlex_GaF_AttivitaSvolte.Item(i, "ID"))
                If CodErogante = 0 Then
                    CodErogante = gridFlex_GaF_AttivitaSvolte.Item(i, "CodErogante")
                Else
                    If CodErogante <> gridFlex_GaF_AttivitaSvolte.Item(i, "CodErogante") Then
                        CodErogante = -1
                        i = gridFlex_GaF_AttivitaSvolte.Rows.Count - 1
                    End If
                End If

            End If
        Next
        If CodErogante > 0 Then
            ' The temporary tables are filled before the invoice dialog opens so the dialog finds
            ' the header and the activity lines ready.
            SalvaDatiInTMP(CodErogante, AttivitaSelezionate)

            Using frmCarica As New frmFicFatture(AttivitaSelezionate, CodErogante)
                SetTopMost(Me, False)
                frmCarica.ShowDialog()
                SetTopMost(Me, True)
            End Using

            AggiornaDati_GaF_AttivitaSvolte()
        Else
            MsgBox("Attenzione, per poter caricare una fattura su fattureInCloud.it è necessario selezionare attività svolte ancora da fatturare di un solo erogante.", MsgBoxStyle.Exclamation, "SELEZIONE NON CORRETTA")
        End If

    End Sub

    Private Sub rbn_GaF_ConnessioneFiC_Click(sender As Object, e As EventArgs) Handles rbn_GaF_ConnessioneFiC.Click
        Using frmCon As New frmFiCconnessione
            SetTopMost(Me, False)
            frmCon.ShowDialog()
            SetTopMost(Me, True)
        End Using
    End Sub


    ''' <summary>
    ''' Admins also get the erogante list, loaded with an extra zero entry for the standard price
    ''' list, and the standard list itself. They also get the admin tab, the groups and the price
    ''' and invoicing columns. The Fatture in Cloud group appears only once a token has been saved.
    ''' Non-admins have all of these hidden.
    ''' </summary>
    Private Sub init_GuidaAllaFattura()
        Me.Vw_GF_AttivitaSvolteTableAdapter.Connection.ConnectionString = G_ConstVar.connectionString

        AggiornaDati_GaF_AttivitaSvolte()
        If G_ConstVar.Utente.adminGAF Then
            Me.ErogantiDisponibiliTableAdapter.Connection.ConnectionString = G_ConstVar.connectionString
            Me.ErogantiDisponibiliTableAdapter.FillWithZero(Me.APWGEN_GF1.ErogantiDisponibili, G_ConstVar.Utente.IDutente)
            Me.Vw_GF_AttivitaListinoTableAdapter.Connection.ConnectionString = G_ConstVar.connectionString
            Me.Vw_GF_AttivitaListinoTableAdapter.FillByErog(Me.APWGEN_GF.vw_GF_AttivitaListino, 0)
            Me.tabGuidaAllaFatturaL.Visible = True 'Abilita funzioni amministratore
            Me.rbn_Gaf_groupAdmin.Visible = True
            If G_ConstVar.ficParametri.Token <> "" Then
                Me.rbn_Gaf_FattureInCloud.Visible = True
            Else
                Me.rbn_Gaf_FattureInCloud.Visible = False
            End If
            Me.rbn_Gaf_groupStampe.Visible = True
            gridFlex_GaF_AttivitaSvolte.Cols("Utente").Visible = True
            gridFlex_GaF_AttivitaSvolte.Cols("Fatturato").Visible = True
            gridFlex_GaF_AttivitaSvolte.Cols("Prezzo_Applicato").Visible = True
            gridFlex_GaF_AttivitaSvolte.Cols("Totale").Visible = True

        Else
            Me.tabGuidaAllaFatturaL.Visible = False
            Me.rbn_Gaf_groupAdmin.Visible = False
            Me.rbn_Gaf_groupStampe.Visible = False
            Me.rbn_Gaf_FattureInCloud.Visible = False
            gridFlex_GaF_AttivitaSvolte.Cols("Utente").Visible = False
            gridFlex_GaF_AttivitaSvolte.Cols("Fatturato").Visible = False
            gridFlex_GaF_AttivitaSvolte.Cols("Prezzo_Applicato").Visible = False
            gridFlex_GaF_AttivitaSvolte.Cols("Totale").Visible = False

        End If

    End Sub

    Private Sub tabGuidaAllaFattura_Select(sender As Object, e As EventArgs) Handles tabGuidaAllaFattura.Select
        tabControl1.SelectedIndex = tabOrder.tAttivitaSvolte


    End Sub

    Private Sub rbn_GaF_visualizzaAttivita_Click(sender As Object, e As EventArgs)
        tabControl1.SelectedIndex = tabOrder.tAttivitaSvolte

    End Sub

    ''' <summary>
    ''' Ribbon index 1 shows the activities page. Index 2, the value of tabOrder.tListino, reloads
    ''' the price list and shows its page.
    ''' </summary>
    Private Sub C1Ribbon1_TabIndexChanged(sender As Object, e As EventArgs) Handles C1Ribbon1.SelectedTabChanged

        Select Case Me.C1Ribbon1.SelectedTabIndex
            Case 1
                Me.TabControl1.SelectedIndex = tabOrder.tAttivitaSvolte
            Case tabOrder.tListino
                AggiornaDati_GaF_Listino()
                Me.TabControl1.SelectedIndex = tabOrder.tListino
                Me.Vw_GF_AttivitaListinoTableAdapter.Connection.ConnectionString = G_ConstVar.connectionString
        End Select
    End Sub

    ''' <summary>
    ''' The user's level is read from A_Utenti, and its bits set adminGAF and, for non-admins only,
    ''' disableGAF. The billing guide opens only when it is enabled globally and not disabled for
    ''' the user, and the monitor only when it is enabled globally. Minimizza at the end means the
    ''' form starts hidden in the tray rather than on screen.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Vw_A_UtentiTableAdapter As New APWGEN_GFTableAdapters.A_UtentiTableAdapter
        Vw_A_UtentiTableAdapter.Connection.ConnectionString = connectionString
        Try
            Me.Text += " - " + Application.ProductVersion
            G_ConstVar.Utente.Nome = GetSetting("ZalberixPagPLUS", "Settings", "User", "")
            G_ConstVar.Utente.IDutente = CInt(GetSetting("ZalberixPagPLUS", "Settings", "IDutente", -1))
            EliminaEventiVecchi()

            If Vw_A_UtentiTableAdapter.GetDataBy(G_ConstVar.Utente.IDutente).Rows.Count > 0 Then
                G_ConstVar.Utente.livello = Vw_A_UtentiTableAdapter.GetDataBy(G_ConstVar.Utente.IDutente).Rows(0)("Livello")
            End If
            G_ConstVar.Utente.adminGAF = isGaF_admin()
            Me.rbnUtente.Text &= G_ConstVar.Utente.Nome
            Me.rbnServer.Text &= G_ConstVar.globSVR
            If Not G_ConstVar.Utente.adminGAF Then
                G_ConstVar.Utente.disableGAF = disableGAF()
            End If


            If G_ConstVar.abilitazioneGuidaAllaFattura And Not G_ConstVar.Utente.disableGAF Then
                init_GuidaAllaFattura()
                tabC_AttivitaSvolte.Visible = True
                Me.tabC_AttivitaSvolte.Visible = True
                Me.tabC_Listini.Visible = True
                Me.tabGuidaAllaFattura.Visible = True
                tsmApriGuidaAllaFattura.Visible = True

            Else
                Me.tabGuidaAllaFatturaL.Visible = False
                Me.tabC_Listini.Visible = False
                Me.tabGuidaAllaFattura.Visible = False
                Me.tsmApriGuidaAllaFattura.Visible = False

            End If

            If G_ConstVar.abilitazioneMonitor Then
                init_Monitor()
                Me.tabC_Monitor.Visible = True
                Me.tsmApriMonitor.Visible = True
            Else
                Me.tabC_Monitor.Visible = False
                Me.tabMonitor.Visible = False
                Me.tsmApriMonitor.Visible = False
            End If

            Minimizza()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub rbn_GaF_Riduci_Click(sender As Object, e As EventArgs) Handles rbn_GaF_Riduci.Click, rbn_Mon_Riduci.Click, rbn_GaFL_Riduci.Click
        Minimizza()
    End Sub


    ''' <summary>
    ''' Tests a single bit (bit 28) of the user's level. For example, a level of 268435456 or higher
    ''' that has this bit set returns True, and 134217728 alone returns False.
    ''' </summary>
    Private Function disableGAF() As Boolean
        Dim res As Boolean = False
        If (((G_ConstVar.Utente.livello And 268435456L) <> 0)) Then res = True

        Return res
    End Function

    ''' <summary>
    ''' Tests bit 27 of the user's level. For example, a level of 134217728 returns True, while a
    ''' level without that bit, such as 268435456, returns False.
    ''' </summary>
    Private Function isGaF_admin() As Boolean
        Dim res As Boolean = False
        If (((G_ConstVar.Utente.livello And 134217728L) <> 0)) Then res = True

        Return res
    End Function

    Private Sub Esci()
        SetTopMost(Me, False)
        If vbYes = MsgBox("Sei sicuro di voler chiudere il monitor?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Chiudi Monitor") Then
            chiudi = True
            ' Closing cancels a close requested here, so this Close only hides the window; the End
            ' statement that follows is what actually terminates the process. The tray icon is
            ' disposed first: left to End's finalizers, Mono's hid itself in X there and hung.
            Me.Close()
            APP_Monitor.Dispose()
            End
        End If
        SetTopMost(Me, True)
    End Sub

    ''' <summary>
    ''' The window is hidden as well as minimized so that only the tray icon remains. Timer1 is
    ''' stopped because an invisible grid needs no refreshing.
    ''' </summary>
    Private Sub Minimizza()
        Me.WindowState = FormWindowState.Minimized
        Me.Visible = False
        DisattivaTimer(Timer1)
    End Sub
    ''' <summary>
    ''' The monitor grid is refreshed right away. Timer1 is started only when polling is in use, and
    ''' even then only if auto-refresh is checked, because AttivaTimer checks that box. The ribbon
    ''' labels are rewritten from the current globals, which the Resize handler may have just
    ''' reloaded.
    ''' </summary>
    Private Sub Massimizza()
        SetTopMost(Me, True)
        Me.Visible = True
        Me.WindowState = FormWindowState.Maximized

        If G_ConstVar.abilitazioneMonitor Then AggiornaDati_Mon()
        If Not queryNotification() And G_ConstVar.abilitazioneMonitor Then AttivaTimer(Me.Timer1) 'Aggiorna la griglia ogni 10 secondi
        Me.rbnServer.Text = "Server in uso: " & G_ConstVar.globSVR
        Me.rbnUtente.Text = "Nome utente: " & G_ConstVar.Utente.Nome
    End Sub

    Private Sub tsmChiudi_Click(sender As Object, e As EventArgs) Handles tsmChiudi.Click
        Esci()
    End Sub

    ''' <summary>
    ''' Every close request, except a Windows logoff or shutdown, is cancelled and turned into a
    ''' hide to the tray. Otherwise only Esci ends the program, through End.
    ''' </summary>
    Private Sub frmMonitor_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim fce As FormClosingEventArgs = TryCast(e, FormClosingEventArgs)
        If fce IsNot Nothing AndAlso fce.CloseReason = CloseReason.WindowsShutDown Then Exit Sub
        Minimizza()
        e.Cancel = True
    End Sub

    Private Sub tsmApriGuidaAllaFattura_Click(sender As Object, e As EventArgs) Handles tsmApriGuidaAllaFattura.Click
        Massimizza()
        Me.C1Ribbon1.SelectedTabIndex = 1
    End Sub

    ''' <summary>
    ''' The given timer starts only while auto-refresh is checked. The Avvisi flag starts
    ''' TimerAvvisi whatever the box says, so alert polling does not depend on auto-refresh.
    ''' </summary>
    Private Sub AttivaTimer(ByVal T As Timer, Optional ByVal Avvisi As Boolean = False)
        If Me.rbn_Mon_chk_AggiornaAut.Checked = True Then
            T.Enabled = True
            T.Start()
        End If
        If Avvisi Then
            TimerAvvisi.Enabled = True
            TimerAvvisi.Start()

        End If
    End Sub
    Private Sub DisattivaTimer(T As Timer)
        T.Enabled = False
        T.Stop()
    End Sub

    ''' <summary>
    ''' Checking the box starts Timer1 when the window is shown, query notifications are off and
    ''' the monitor is enabled; unchecking it stops Timer1.
    ''' </summary>
    Private Sub rbn_Mon_chk_AggiornaAut_CheckedChanged(sender As Object, e As EventArgs) Handles rbn_Mon_chk_AggiornaAut.CheckedChanged
        If Me.rbn_Mon_chk_AggiornaAut.Checked Then
            If Me.Visible AndAlso G_ConstVar.abilitazioneMonitor AndAlso Not queryNotification() Then AttivaTimer(Me.Timer1)
        Else
            DisattivaTimer(Me.Timer1)
        End If
    End Sub

    ''' <summary>
    ''' Polls the registry value ALAPAGPLUS\Monitor\Wakeup (written by 027 cntZenlario) once a second (Interval 1000 ms), and
    ''' only while the form is minimized. A "1" opens the Guida alla Fattura ribbon tab and shows
    ''' the window.
    ''' </summary>
    Private Sub TimerWakeup_Tick(sender As Object, e As EventArgs) Handles TimerWakeup.Tick
        Try

            If Me.WindowState = FormWindowState.Minimized Then
                If GetSetting("ALAPAGPLUS", "Monitor", "Wakeup", "0") = "1" Then
                    Me.C1Ribbon1.SelectedTabIndex = 1
                    Massimizza()
                    ' The flag is set back to "0" so that one wake-up request restores the window
                    ' only once.
                    SaveSetting("ALAPAGPLUS", "Monitor", "Wakeup", "0")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
