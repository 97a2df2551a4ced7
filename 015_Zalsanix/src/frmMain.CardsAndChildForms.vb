' Handles the main window's ribbon buttons for the song, singer and label-copy cards, the report
' viewer and the event log, and decides which MDI child windows are opened or brought forward.
' Each button handler casts ActiveMdiChild to the card form it expects and calls into it, often
' logging an event first through RegistraEvento and logging any exception as a generic error. The
' CallAnaX methods reuse or create the shared card instance, set the ribbon buttons from the
' selector state and the card count, then pass the form to CallForm. CallForm either focuses an
' existing child of the same kind or attaches the new one, then re-runs frmMain_MdiChildActivate
' so the visible ribbon tabs match the front window. Report buttons build an ordered list of SQL
' queries and give it, with a report file path, to CallVisualizzaReport.
Imports APWUtility
Imports C1.Win
Imports Zalsanix.frmMain
Imports Zalsanix.MdlUtility
Imports Zalsanix.mdlEventi
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports System.Data.OleDb
Imports C1.Win.C1Ribbon
Imports FeniceUC
Imports RenvoLin
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    '***************************************************************************
    'REPORT
    '***************************************************************************




    Private Sub rb_AB_GeneraReport_Output_Click(sender As Object, e As EventArgs) Handles rb_AB_GeneraReport_Output.Click
        ' The cast relies on the song tab being visible only while a frmAnaBrani is the active
        ' child; with any other child in front, CType throws InvalidCastException, and this
        ' handler has no Try to catch it.
        Dim br As frmAnaBrani = CType(ActiveMdiChild, frmAnaBrani)


        Dim sq As New List(Of String)
        ' Single quotes in the key are doubled so the key stays one SQL string literal, e.g. AB'C
        ' becomes AB''C; only this first query is limited to the current card.
        sq.Add("SELECT DISTINCT Brani.ISRC, Brani.Data, Brani.Titolo, Brani.IgnoraElaborazione FROM  Brani WHERE Brani.ISRC = '" & Replace(br.getChiave(), "'", "''") & "' ORDER BY Brani.Titolo;")

        ' This query and the next have no WHERE clause, so they read every linked singer row and
        ' every Output row; the list order is the order the report viewer receives them.
        sq.Add("SELECT DISTINCT BraniCantanti.ISRC, BraniCantanti.CoFi, Cantanti.CoFi, Cantanti.Pseudonimo, Cantanti.Cogd + ' ' + Cantanti.Nomd as CognomeNome FROM (Cantanti INNER JOIN BraniCantanti ON Cantanti.CoFi = BraniCantanti.CoFi) ORDER BY Cantanti.Pseudonimo, CognomeNome;")
        sq.Add("SELECT DISTINCT ID, ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Fascia, Periodo FROM Output")

        ' The report name, the .flxr path under PercorsoReports and the window title go to
        ' CallVisualizzaReport, which opens the viewer as an MDI child.
        CallVisualizzaReport("ElencoBrani", PercorsoReports & "\B_ElencoBrani_Output.flxr", sq, "Dettaglio Brano")

    End Sub

    Private Sub rb_AB_StoricoB_Manuale_Click(sender As Object, e As EventArgs) Handles rb_AB_StoricoB_Manuale.Click

        Try
            Dim br As frmAnaBrani = CType(ActiveMdiChild, frmAnaBrani)

            ' The event is logged before the card action runs, so if AggiungiStoricoB throws, the
            ' log holds both this event and the generic error below.
            RegistraEvento(E_Eventi.Reg_A_Brano_Rilevazioni, "", "", "", "", "", False)


            br.AggiungiStoricoB()
        Catch ex As Exception
            ' The handler name goes in the detail field so the logged error shows which button
            ' failed; the final True argument is passed only on these error calls.
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "rb_AB_StoricoB_Manuale_Click - frmMain", ex.Message, True)
        End Try
    End Sub
    Private Sub rb_AB_StoricoB_Rimuovi_Click(sender As Object, e As EventArgs) Handles rb_AB_StoricoB_Rimuovi.Click
        Try


            Dim br As frmAnaBrani = CType(ActiveMdiChild, frmAnaBrani)

            RegistraEvento(E_Eventi.Reg_R_Brano_Rilevazioni, "", "", "", "", "", False)

            br.RimuoviStoricoB()
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "rb_AB_StoricoB_Rimuovi_Click - frmMain", ex.Message, True)
        End Try
    End Sub
#Region "BRANI"
    Private Sub rb_AB_AggiungiScheda_Click(sender As Object, e As EventArgs) Handles rb_AB_AggiungiScheda.Click
        Try
            RegistraEvento(E_Eventi.Reg_A_Brano_Scheda, "", "", "", "", "", False)
            Dim br As frmAnaBrani = CType(ActiveMdiChild, frmAnaBrani)

            ' While a new card is being filled in, the selector and the navigation buttons are
            ' disabled so the user cannot move away; only Salva stays enabled as the way out.
            CSelettore.Enabled = False
            br.AggiungiScheda()


            rb_AB_ImportaBraniLC.Enabled = False
            rb_AB_Cantante.Enabled = False
            rb_AB_LC.Enabled = False
            rb_AB_StoricoBrani.Enabled = False
            rb_AB_AggiungiScheda.Enabled = False
            rb_AB_Salva.Enabled = True
            rb_AB_GeneraReport.Enabled = False
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "rb_AB_AggiungiScheda_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    Private Sub rb_AB_RimuoviScheda_Click(sender As Object, e As EventArgs) Handles rb_AB_RimuoviScheda.Click
        Dim br As frmAnaBrani = CType(ActiveMdiChild, frmAnaBrani)

        ' The selector is disabled here and is not re-enabled in this handler.
        CSelettore.Enabled = False
        br.EliminaScheda()
    End Sub
#End Region

    Private Sub rb_ALC_Chiudi_Click(sender As Object, e As EventArgs) Handles rb_ALC_Chiudi.Click
        Dim bra As frmAnaLabelCopy = CType(ActiveMdiChild, frmAnaLabelCopy)

        ' Buttons and selector are re-enabled before the card closes, restoring the state that
        ' rb_ALC_AggiungiScheda_Click turned off.
        rb_ALC_Brano.Enabled = True
        rb_ALC_AggiungiScheda.Enabled = True
        rb_ALC_GeneraReport.Enabled = True
        rb_ALC_Rilevazioni.Enabled = True
        rb_ALC_ImportaBraniLC.Enabled = True
        CSelettore.Enabled = True
        bra.Chiudi()
    End Sub

    Private Sub rb_ALC_Salva_Click(sender As Object, e As EventArgs) Handles rb_ALC_Salva.Click
        Dim bra As frmAnaLabelCopy = CType(ActiveMdiChild, frmAnaLabelCopy)
        ' The key is read before Salva runs and is used afterwards to select the saved card in the
        ' selector.
        Dim chiave As String = bra.getChiave()

        Try
            RegistraEvento(E_Eventi.Reg_M_LC_Scheda, "", "", chiave, "", "", False)
            ' Buttons come back only when Salva returns True; on False the editing state set by
            ' AggiungiScheda is kept, so the user can correct the card and save again.
            If bra.Salva() Then
                rb_ALC_Brano.Enabled = True
                rb_ALC_AggiungiScheda.Enabled = True
                rb_ALC_GeneraReport.Enabled = True
                rb_ALC_Rilevazioni.Enabled = True
                rb_ALC_ImportaBraniLC.Enabled = True
                CSelettore.Enabled = True

                ' The selector list is reloaded first so that SetCodLC can find the key, including
                ' one that was just created.
                CSelettore.CaricaLCopy()
                CSelettore.SetCodLC(chiave)
            End If

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "rb_ALC_Salva_Click - frmMain", ex.Message, True)
        End Try

    End Sub
#Region "Brani"

    Private Sub rb_ALC_B_AggiungiBrano_Click(sender As Object, e As EventArgs) Handles rb_ALC_B_AggiungiBrani.Click
        Try
            Dim bra As frmAnaLabelCopy = CType(ActiveMdiChild, frmAnaLabelCopy)
            ' The dialog is kept in the shared field frmAgg_sd; a new instance is made on each
            ' click.
            frmAgg_sd = New frmAggiungi


            ' initBrani must run before ShowDialog so the dialog knows it was opened from a label
            ' copy and which label copy key to add songs to.
            frmAgg_sd.initBrani("form_LC", bra.getChiave())
            frmAgg_sd.ShowDialog()

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "rb_ALC_B_AggiungiBrano_Click - frmMain", ex.Message, True)
        End Try

    End Sub

    Private Sub rb_ALC_B_RimuoviBrani_Click(sender As Object, e As EventArgs) Handles rb_ALC_B_RimuoviBrani.Click
        Dim bra As frmAnaLabelCopy = CType(ActiveMdiChild, frmAnaLabelCopy)
        bra.RimuoviBrani()
    End Sub

    Private Sub rb_ALC_B_AggiuntaRapida_Click(sender As Object, e As EventArgs) Handles rb_ALC_B_AggiuntaRapida.Click
        Try
            Dim bra As frmAnaLabelCopy = CType(ActiveMdiChild, frmAnaLabelCopy)
            Dim aggr As New frmAggiuntaRapida(bra.getChiave(), bra.getDataReg())
            ' ShowDialog is modal, so ApplicaFiltro runs only after the quick-add dialog closes
            ' and refreshes the card's list with whatever was added.
            aggr.ShowDialog()
            bra.ApplicaFiltro()
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "rb_ALC_B_AggiuntaRapida_Click - frmMain", ex.Message, True)
        End Try

    End Sub

#End Region

    Private Sub rb_ALC_AggiungiScheda_Click(sender As Object, e As EventArgs) Handles rb_ALC_AggiungiScheda.Click
        Dim bra As frmAnaLabelCopy = CType(ActiveMdiChild, frmAnaLabelCopy)

        ' Same editing lock as for songs: the selector and the navigation buttons are off and only
        ' Salva is on until rb_ALC_Salva_Click succeeds or rb_ALC_Chiudi_Click runs.
        CSelettore.Enabled = False
        bra.AggiungiScheda()

        rb_ALC_ImportaBraniLC.Enabled = False
        rb_ALC_Brano.Enabled = False
        rb_ALC_AggiungiScheda.Enabled = False
        rb_ALC_Salva.Enabled = True
        rb_ALC_GeneraReport.Enabled = False
        rb_ALC_Rilevazioni.Enabled = False
    End Sub

    Private Sub rb_ALC_GeneraReport_Click(sender As Object, e As EventArgs) Handles rb_ALC_GeneraReport.Click
        Dim bra As frmAnaLabelCopy = CType(ActiveMdiChild, frmAnaLabelCopy)

        Dim sq As New List(Of String)
        ' ISNULL turns a label copy with no matching support type, left unmatched by the LEFT
        ' OUTER JOIN, into an empty description instead of NULL.
        sq.Add("SELECT DISTINCT LabelCopy.CodLabelCopy, LabelCopy.Titolo, LabelCopy.Data, ISNULL(Tipi_Supporto.Descrizione, '') as Descrizione FROM LabelCopy LEFT OUTER JOIN dbo.Tipi_Supporto ON dbo.LabelCopy.TipoSupporto = dbo.Tipi_Supporto.Codice WHERE LabelCopy.CodLabelCopy ='" & Replace(bra.getChiave(), "'", "''") & "';")
        ' The songs and history queries are not filtered by the label copy key; the key appears
        ' only in the first query.
        sq.Add("SELECT DISTINCT LabelCopyBrani.CodLabelCopy, LabelCopyBrani.ISRC, Brani.Data, Brani.ISRC, Brani.Titolo FROM (Brani INNER JOIN LabelCopyBrani ON Brani.ISRC = LabelCopyBrani.ISRC) ORDER BY Brani.Titolo;")
        sq.Add("SELECT DISTINCT VW_StoricoBrani.CodLabelCopy, VW_StoricoBrani.DataInserimento, VW_StoricoBrani.Quantita, VW_StoricoBrani.PeriodoDal, VW_StoricoBrani.PeriodoAl FROM  VW_StoricoBrani;")
        CallVisualizzaReport("ElencoLabelCopy", PercorsoReports & "\B_ElencoLabelCopy.flxr", sq, "Dettaglio Label Copy")


    End Sub
    Private Sub rb_ALC_RimuoviScheda_Click(sender As Object, e As EventArgs) Handles rb_ALC_RimuoviScheda.Click
        Dim bra As frmAnaLabelCopy = CType(ActiveMdiChild, frmAnaLabelCopy)
        bra.EliminaScheda()
    End Sub

    Private Sub rb_ALC_Rilevazione_Manuale_CLick(sender As Object, e As EventArgs) Handles rb_ALC_Rilevazione_Manuale.Click
        Dim bra As frmAnaLabelCopy = CType(ActiveMdiChild, frmAnaLabelCopy)
        bra.AggiungiRilevazione()
    End Sub
    '******************************************************************************************
    Private Sub rb_GR_Chiudi_Click(sender As Object, e As EventArgs) Handles rb_GR_Chiudi.Click
        ' Same cast pattern as the card handlers: the report tab is shown only while a FeniceUC
        ' report viewer is in front.
        Dim rep As FeniceUC.frmVisualizzaReport = CType(ActiveMdiChild, FeniceUC.frmVisualizzaReport)
        rep.chiudi()

    End Sub
    Private Sub rb_LE_Chiudi_Click(sender As Object, e As EventArgs) Handles rb_LE_Chiudi.Click
        Dim Log As frmLog = CType(ActiveMdiChild, frmLog)
        Log.Chiudi()
    End Sub

    ''' <summary>
    ''' Only the query list and the report file path reach CallVisualizzaReport from this handler.
    ''' </summary>
    Private Sub rb_LE_GeneraReport_Click(sender As Object, e As EventArgs) Handles rb_LE_GeneraReport.Click

        Dim Log As frmLog = CType(ActiveMdiChild, frmLog)

        Dim sq As New List(Of String)
        Dim sqry As New List(Of String)
        Dim fdaCantante As String
        Dim fdesc As String

        Dim fu As String = Log.getUser
        fdaCantante = Log.getCantante
        fdesc = Log.getDesc

        ' The query sorts by date descending so the newest events come first; the vbTab in the
        ' text is only whitespace between columns.
        sq.Add("SELECT DISTINCT VW_log.Data," & vbTab & "VW_log.[Nome utente], VW_log.Cantante, VW_log.[ID Evento], VW_log.Descrizione, VW_log.Dettaglio, VW_log.Errore, VW_log.PiCf FROM  VW_log ORDER BY VW_log.Data DESC;")

        CallVisualizzaReport("LogEventi", PercorsoReports & "\B_LogEventi.flxr", sq, "Log Eventi")

    End Sub


    ''' <summary>
    ''' The global stays on the card already open (the one CallForm brings forward); a new card is
    ''' made only when none is. The button state is set before CallForm, on that card.
    ''' </summary>
    Sub CallAnaBrani()
        If fBrani Is Nothing OrElse fBrani.IsDisposed Then fBrani = New frmAnaBrani
        ' VB evaluates And before Or, so the default branch is taken when all three selector keys
        ' are empty, or when the card holds zero records whatever the selector says; And does not
        ' short-circuit, so getNumeroSchede is always called.
        If CSelettore.ISRC = "" And CSelettore.CFCantante = "" And CSelettore.CodLCopy = "" Or fBrani.getNumeroSchede = 0 Then
            rb_AB_ImportaBraniLC.Enabled = True
            rb_AB_Cantante.Enabled = False
            rb_AB_LC.Enabled = False
            rb_AB_StoricoBrani.Enabled = False
            rb_AB_AggiungiScheda.Enabled = True
            rb_AB_Salva.Enabled = False
            rb_AB_GeneraReport.Enabled = False
        Else
            rb_AB_ImportaBraniLC.Enabled = True
            rb_AB_Cantante.Enabled = True
            rb_AB_LC.Enabled = True
            rb_AB_StoricoBrani.Enabled = True
            rb_AB_AggiungiScheda.Enabled = True
            rb_AB_Salva.Enabled = True
            rb_AB_GeneraReport.Enabled = True
        End If
        CallForm(fBrani)
    End Sub

    Sub CallAnaCantanti()
        If fCantanti Is Nothing OrElse fCantanti.IsDisposed Then fCantanti = New frmAnaCantanti

        ' Same test as in CallAnaBrani; in this branch rb_AC_Importa and rb_AC_AggiungiScheda are
        ' not set and keep their previous state.
        If CSelettore.ISRC = "" And CSelettore.CFCantante = "" And CSelettore.CodLCopy = "" Or fCantanti.getNumeroSchede = 0 Then
            rb_AC_Brano.Enabled = False
            rb_AC_LabelCopy.Enabled = False
            rb_AC_GeneraReport.Enabled = False
            rb_AC_Salva.Enabled = False
        Else
            rb_AC_Importa.Enabled = True
            rb_AC_Brano.Enabled = True
            rb_AC_LabelCopy.Enabled = True
            rb_AC_AggiungiScheda.Enabled = True
            rb_AC_Salva.Enabled = True

            rb_AC_GeneraReport.Enabled = True
        End If

        CallForm(fCantanti)
    End Sub
    Sub CallAnaLabelCopy()

        If fLCopy Is Nothing OrElse fLCopy.IsDisposed Then fLCopy = New frmAnaLabelCopy
        ' With no selection or no records, only import and add stay enabled; the Else branch turns
        ' every label copy button on.
        If CSelettore.ISRC = "" And CSelettore.CFCantante = "" And CSelettore.CodLCopy = "" Or fLCopy.getNumeroSchede = 0 Then
            rb_ALC_ImportaBraniLC.Enabled = True
            rb_ALC_Brano.Enabled = False
            rb_ALC_AggiungiScheda.Enabled = True
            rb_ALC_GeneraReport.Enabled = False
            rb_ALC_Salva.Enabled = False
            rb_ALC_Rilevazioni.Enabled = False

        Else
            rb_ALC_ImportaBraniLC.Enabled = True
            rb_ALC_Brano.Enabled = True
            rb_ALC_AggiungiScheda.Enabled = True
            rb_ALC_Salva.Enabled = True
            rb_ALC_GeneraReport.Enabled = True
            rb_ALC_Rilevazioni.Enabled = True
        End If

        CallForm(fLCopy)
    End Sub
    Sub CallVisualizzaReport(nome As String, indirizzo As String, stsql As List(Of String), Optional titolo As String = "")

        Try
            Dim rep As FeniceUC.frmVisualizzaReport
            ' The owner name and the assembly name are passed to the viewer along with the
            ' connection string of the logged-in user.
            Dim Pname As String = VarGlob.Proprietario
            Dim Mname As String = My.Application.Info.AssemblyName
            ' The logo path is built from the application's startup folder, so the Images folder
            ' must sit beside the executable.
            rep = New FeniceUC.frmVisualizzaReport(nome, indirizzo, stsql, VarGlob.GlobUtente.ConStr, System.Windows.Forms.Application.StartupPath & "\Images\logo245x67_ombra.png", titolo, Pname, Mname)
            rep.cambiaNome(nome)
            CallForm(rep)
            ' Clearing the local variable only drops this reference; the viewer stays open as an
            ' MDI child of the main window.
            rep = Nothing
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CallVisualizzaReport - frmMain", ex.Message, True)
        End Try
    End Sub

    Private Sub frmMain_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate
        ' ActiveMdiChild is Nothing when every child is closed; that case hides all context tabs
        ' and shows the intro screen.
        Dim aForm As Object = ActiveMdiChild
        Try
            If Not IsNothing(aForm) Then
                ' The match is on the form's ToString text, which begins with the full type name,
                ' so a substring test picks the kind of child.
                If aForm.ToString.IndexOf("frmAnaBrani") <> -1 Then
                    rbn_AB.Visible = True
                    rbn_AC.Visible = False
                    rbn_ALC.Visible = False
                    rbn_tabGA.Visible = True
                    rbn_GR.Visible = False
                    rbn_tabR.Visible = False
                    rbn_LE.Visible = False
                    rbn_tabI.Visible = False

                    Dim br As frmAnaBrani = CType(ActiveMdiChild, frmAnaBrani)


                    ' Selecting the tab after making it visible puts the ribbon on the card's own
                    ' buttons at once.
                    C1Ribbon1.SelectedTab = rbn_AB

                    hideIntro()
                ElseIf aForm.ToString.IndexOf("frmAnaCantanti") <> -1 Then

                    rbn_AB.Visible = False
                    rbn_AC.Visible = True
                    rbn_ALC.Visible = False
                    rbn_tabGA.Visible = True
                    rbn_GR.Visible = False
                    rbn_tabR.Visible = False
                    rbn_LE.Visible = False
                    rbn_tabI.Visible = False

                    C1Ribbon1.SelectedTab = rbn_AC
                    hideIntro()
                ElseIf aForm.ToString.IndexOf("frmAnaLabelCopy") <> -1 Then
                    rbn_AB.Visible = False
                    rbn_AC.Visible = False
                    rbn_ALC.Visible = True
                    rbn_tabGA.Visible = True
                    rbn_GR.Visible = False
                    rbn_tabR.Visible = False
                    rbn_LE.Visible = False
                    rbn_tabI.Visible = False
                    C1Ribbon1.SelectedTab = rbn_ALC
                    hideIntro()
                ElseIf aForm.ToString.IndexOf("FeniceUC.frmVisualizzaReport") <> -1 Then
                    rbn_AB.Visible = False
                    rbn_AC.Visible = False
                    rbn_ALC.Visible = False
                    rbn_tabGA.Visible = False
                    rbn_GR.Visible = True
                    rbn_tabR.Visible = True
                    rbn_LE.Visible = False
                    rbn_tabI.Visible = False
                    C1Ribbon1.SelectedTab = rbn_GR
                    hideIntro()
                ElseIf aForm.ToString.IndexOf("frmLog") <> -1 Then
                    rbn_AB.Visible = False
                    rbn_AC.Visible = False
                    rbn_ALC.Visible = False
                    rbn_tabGA.Visible = False
                    rbn_GR.Visible = False
                    rbn_tabR.Visible = False
                    rbn_LE.Visible = True
                    rbn_tabI.Visible = True
                    C1Ribbon1.SelectedTab = rbn_LE
                    hideIntro()
                Else
                    ' Any other child type only hides the intro screen and leaves the tab
                    ' visibility as it was.
                    hideIntro()
                End If
            Else
                rbn_AB.Visible = False
                rbn_AC.Visible = False
                rbn_ALC.Visible = False
                rbn_tabGA.Visible = False
                rbn_GR.Visible = False
                rbn_tabR.Visible = False
                rbn_LE.Visible = False
                rbn_tabI.Visible = False
                showIntro()
            End If

        Catch ex As Exception
            ' Errors here are shown in a message box as well as logged, since this runs on every
            ' window change.
            MsgBox("frmMain_MdiChildActivate - " & ex.Message, MsgBoxStyle.Exclamation)
            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "frmMain_MdiChildActivate - frmMain", ex.Message, True)
        End Try
    End Sub
    Sub CallForm(ByVal calledForm As Form)
        ' The snapshot of MdiChildren is taken before calledForm is attached, so a newly created
        ' form is not yet in it.
        Dim frms As Form() = Me.MdiChildren
        Dim indice As Integer
        Dim numForm As Integer = frms.Length
        Dim frmAnaBraniON As Integer = 0
        Dim frmAnaCantantiON As Integer = 0
        Dim frmAnaLCON As Integer = 0
        Dim frmVisRepon As Integer = 0
        Dim frmLogON As Integer = 0
        Try

            If numForm > 0 Then
                ' Each counter stores the 1-based position of the last matching child, and 0 means
                ' none; e.g. children [frmLog, frmAnaBrani] give frmLogON = 1 and frmAnaBraniON =
                ' 2, and calling a frmAnaBrani then focuses frms(1).
                For indice = 0 To frms.Length - 1
                    If frms(indice).ToString.IndexOf("frmAnaBrani") <> -1 Then
                        frmAnaBraniON = indice + 1
                    ElseIf frms(indice).ToString.IndexOf("frmAnaCantanti") <> -1 Then
                        frmAnaCantantiON = indice + 1
                    ElseIf frms(indice).ToString.IndexOf("frmAnaLabelCopy") <> -1 Then
                        frmAnaLCON = indice + 1
                    ElseIf frms(indice).ToString.IndexOf("frmLog") <> -1 Then
                        frmLogON = indice + 1
                    End If
                Next
                If frmAnaBraniON > 0 Then
                    ' When a child of this kind already exists, that child is maximized and
                    ' focused and calledForm itself is never shown.
                    If calledForm.GetType().ToString = "Zalsanix.frmAnaBrani" Then
                        With frms(frmAnaBraniON - 1)
                            .WindowState = FormWindowState.Maximized
                            .Focus()
                        End With
                    End If
                Else
                    ' Only a form of this exact type name is attached here; each block below
                    ' repeats the test for its own type, so a calledForm of a type not listed is
                    ' not shown while other children are open.
                    If calledForm.GetType().ToString = "Zalsanix.frmAnaBrani" Then
                        calledForm.MdiParent = Me
                        calledForm.WindowState = FormWindowState.Maximized
                        calledForm.Show()
                    End If
                End If

                If frmAnaCantantiON > 0 Then
                    If calledForm.GetType().ToString = "Zalsanix.frmAnaCantanti" Then
                        With frms(frmAnaCantantiON - 1)
                            .WindowState = FormWindowState.Maximized
                            .Focus()
                        End With
                    End If
                Else
                    If calledForm.GetType().ToString = "Zalsanix.frmAnaCantanti" Then
                        calledForm.MdiParent = Me
                        calledForm.WindowState = FormWindowState.Maximized
                        calledForm.Show()
                    End If
                End If
                If frmAnaLCON > 0 Then
                    If calledForm.GetType().ToString = "Zalsanix.frmAnaLabelCopy" Then
                        With frms(frmAnaLCON - 1)
                            .WindowState = FormWindowState.Maximized
                            .Focus()
                        End With
                    End If
                Else
                    If calledForm.GetType().ToString = "Zalsanix.frmAnaLabelCopy" Then
                        calledForm.MdiParent = Me
                        calledForm.WindowState = FormWindowState.Maximized
                        calledForm.Show()
                    End If
                End If

                If frmVisRepon > 0 Then
                    If calledForm.GetType().ToString = "FeniceUC.frmVisualizzaReport" Then
                        With frms(frmVisRepon - 1)
                            .WindowState = FormWindowState.Maximized
                            .Focus()
                        End With
                    End If
                Else
                    If calledForm.GetType().ToString = "FeniceUC.frmVisualizzaReport" Then
                        calledForm.MdiParent = Me
                        calledForm.WindowState = FormWindowState.Maximized
                        calledForm.Show()
                    End If
                End If
                If frmLogON > 0 Then
                    If calledForm.GetType().ToString = "Zalsanix.frmLog" Then
                        With frms(frmLogON - 1)
                            .WindowState = FormWindowState.Maximized
                            .Focus()
                        End With
                    End If
                Else
                    If calledForm.GetType().ToString = "Zalsanix.frmLog" Then
                        calledForm.MdiParent = Me
                        calledForm.WindowState = FormWindowState.Maximized
                        calledForm.Show()
                    End If
                End If
            Else
                ' With no children open, any form is attached and shown, whatever its type.
                calledForm.MdiParent = Me
                calledForm.WindowState = FormWindowState.Maximized
                calledForm.Show()
            End If

            ' Mono raises no MdiChildActivate when a child is brought forward or closes: the ribbon follows the window in front.
            frmMain_MdiChildActivate(Me, EventArgs.Empty)
            ' The handler runs after the form closes, so the ribbon is rebuilt for the child left
            ' in front, or the intro appears when none is left; the FormClosed arguments fit the
            ' EventArgs parameter.
            AddHandler calledForm.FormClosed, AddressOf frmMain_MdiChildActivate
            ' Setting the parameter to Nothing affects only this local copy; the caller's variable
            ' still refers to the form.
            calledForm = Nothing

        Catch ex As Exception
            MsgBox("CallForm - " & ex.Message, MsgBoxStyle.Exclamation)
            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CallForm - frmMain", ex.Message, True)
        End Try
    End Sub
    Sub ConnectionCloseDB()
        Try
            ' Close is called only when the shared connection is not already closed.
            If GlobEro.State <> ConnectionState.Closed Then
                GlobEro.Close()
            End If


        Catch ex As Exception
            MsgBox("ConnectionCloseDB - " & ex.Message, MsgBoxStyle.Exclamation)
            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "ConnectionCloseDB - frmMain", ex.Message, True)
        End Try
    End Sub
End Class
