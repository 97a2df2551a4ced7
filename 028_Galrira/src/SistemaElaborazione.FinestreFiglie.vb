Option Strict Off
Imports System.Drawing.Text

Partial Public Class SistemaElaborazione
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a child window maximised, or focuses the copy already open so it isn't duplicated.
    ''' Positions are stored as index + 1, so 0 means "not open". For example, GestioneFormule as
    ''' the third child gives nPosFormuleForm = 3 and reads listFile(2).
    ''' </summary>
    Public Sub CallForm(ByVal calledForm As System.Windows.Forms.Form)
        Dim listFile As Form() = Me.MdiChildren
        Dim MdiChilds As Integer = listFile.Length
        Dim MdiChildCount As Integer
        Dim nPosFormuleForm As Integer = 0
        Dim nPosParamForm As Integer = 0
        Dim nPosReportDettVoci As Integer = 0
        Dim nPosReportTestateVoci As Integer = 0
        Dim nPosReportEsitoConfronto As Integer = 0
        Dim nPosConfronto As Integer = 0
        Dim nPosElencoErrori As Integer = 0
        ' With no children open, the Else branch shows any requested form type directly, with no
        ' type check.
        If MdiChilds > 0 Then
            For MdiChildCount = 0 To listFile.Length - 1 Step 1
                ' Children are recognised by a substring of ToString, which holds the full type
                ' name, so renaming these classes stops them from being found.
                If listFile(MdiChildCount).ToString.IndexOf("GestioneFormule") <> -1 Then
                    ' If two children match, the later one wins, because the loop keeps
                    ' overwriting the position.
                    nPosFormuleForm = MdiChildCount + 1
                ElseIf listFile(MdiChildCount).ToString.IndexOf("RicercaParametri") <> -1 Then
                    nPosParamForm = MdiChildCount + 1
                ElseIf listFile(MdiChildCount).ToString.IndexOf("ConfrontoVoci") <> -1 Then
                    nPosConfronto = MdiChildCount + 1
                ElseIf listFile(MdiChildCount).ToString.IndexOf("VisualizzaReport") <> -1 Then
                    ' The two report windows share one class and are told apart only by Name, so
                    ' the caller must set Name to exactly one of these strings.
                    Dim prevTmp As VisualizzaReport = listFile(MdiChildCount)
                    If prevTmp.Name = "Visualizza Report - Elenco testate voci di calcolo" Then
                        nPosReportTestateVoci = MdiChildCount + 1
                    ElseIf prevTmp.Name = "Visualizza Report - Dettaglio voci di calcolo" Then
                        nPosReportDettVoci = MdiChildCount + 1
                    End If
                ElseIf listFile(MdiChildCount).ToString.IndexOf("ElencoErrori") <> -1 Then
                    nPosElencoErrori = nPosElencoErrori + 1
                End If
            Next
            'mi posiziono sul figlio(Paramform) già aperto
            If nPosParamForm > 0 Then
                ' This compares the namespace-qualified type name, so moving the class to another
                ' namespace makes this branch never match.
                If calledForm.GetType.ToString = "Galrira.RicercaParametri" Then
                    Dim tmpform As Form
                    ' Subtracting 1 turns the stored 1-based position back into an array index.
                    tmpform = listFile(nPosParamForm - 1)
                    tmpform.WindowState = FormWindowState.Maximized
                    tmpform.Focus()
                End If
            Else
                ' Only a RicercaParametri request is shown here. Every other type is handled by
                ' its own block below, and each block tests the requested type.
                If calledForm.GetType.ToString = "Galrira.RicercaParametri" Then
                    'se il form non è aperto lo visualizzo, la condizione IF è necessaria per non fari (ad esempio F2) duplicare altri form
                    'ancora da diversificare (ad es. Confronto)
                    calledForm.MdiParent = Me
                    calledForm.WindowState = FormWindowState.Maximized
                    calledForm.Show()
                End If
            End If


            If nPosFormuleForm > 0 Then
                If calledForm.GetType.ToString = "Galrira.GestioneFormule" Then
                    Dim tmpform As Form
                    tmpform = listFile(nPosFormuleForm - 1)
                    tmpform.WindowState = FormWindowState.Maximized
                    tmpform.Focus()
                End If
            Else
                If calledForm.GetType.ToString = "Galrira.GestioneFormule" Then
                    'se il form non è aperto lo visualizzo, la condizione IF è necessaria per non fari (ad esempio F2) duplicare altri form
                    'ancora da diversificare (ad es. Confronto)
                    calledForm.MdiParent = Me
                    calledForm.WindowState = FormWindowState.Maximized
                    calledForm.Show()
                End If
            End If

            'posizionamento su report testate
            If nPosReportTestateVoci > 0 Then
                If calledForm.GetType.ToString = "Galrira.VisualizzaReport" Then
                    Dim tmpform As Form
                    tmpform = listFile(nPosReportTestateVoci - 1)
                    tmpform.WindowState = FormWindowState.Maximized
                    tmpform.Focus()
                End If
            Else
                If calledForm.GetType.ToString = "Galrira.VisualizzaReport" Then
                    'se il form non è aperto lo visualizzo, la condizione IF è necessaria per non fari (ad esempio F2) duplicare altri form
                    'ancora da diversificare (ad es. Confronto)
                    calledForm.MdiParent = Me
                    calledForm.WindowState = FormWindowState.Maximized
                    calledForm.Show()
                End If
            End If
            'posizionamento su report dettaglio voci
            If nPosReportDettVoci > 0 Then
                If calledForm.GetType.ToString = "Galrira.VisualizzaReport" Then
                    Dim tmpform As Form
                    tmpform = listFile(nPosReportDettVoci - 1)
                    tmpform.WindowState = FormWindowState.Maximized
                    tmpform.Focus()
                End If
            Else
                If calledForm.GetType.ToString = "Galrira.VisualizzaReport" Then
                    'se il form non è aperto lo visualizzo, la condizione IF è necessaria per non fari (ad esempio F2) duplicare altri form
                    'ancora da diversificare (ad es. Confronto)
                    calledForm.MdiParent = Me
                    calledForm.WindowState = FormWindowState.Maximized
                    calledForm.Show()
                End If
            End If
            'posizionamento su Confronto
            If nPosConfronto > 0 Then
                If calledForm.GetType.ToString = "Galrira.ConfrontoVoci" Then
                    Dim tmpform As Form
                    tmpform = listFile(nPosConfronto - 1)
                    tmpform.WindowState = FormWindowState.Maximized
                    tmpform.Focus()
                End If
            Else
                If calledForm.GetType.ToString = "Galrira.ConfrontoVoci" Then
                    'se il form non è aperto lo visualizzo, la condizione IF è necessaria per non fari (ad esempio F2) duplicare altri form
                    'ancora da diversificare (ad es. Confronto)
                    calledForm.MdiParent = Me
                    calledForm.WindowState = FormWindowState.Maximized
                    calledForm.Show()
                End If
            End If

            'posizionamento su elenco errori
            ' The list is shown whatever else is open: the caller fills a new list, or reloads the
            ' active one, before calling.
            If calledForm.GetType.ToString = "Galrira.ElencoErrori" Then
                calledForm.MdiParent = Me
                calledForm.WindowState = FormWindowState.Maximized
                calledForm.Show()
            End If

        Else
            'se non ci sono form aperti lo visualizzo, la condizione IF è necessaria per non fari (ad esempio F2) duplicare altri form
            'ancora da diversificare (ad es. Confronto)
            calledForm.MdiParent = Me
            calledForm.WindowState = FormWindowState.Maximized
            calledForm.Show()
        End If
        ' This runs after Show so that a child opened just now already counts in MdiChildren.
        SelettoreErogMain()
        ' Mono raises no MdiChildActivate when a child is brought forward or closes: the ribbon follows the window in front.
        SistemaElaborazione_MdiChildActivate(Me, EventArgs.Empty)
        AddHandler calledForm.FormClosed, AddressOf SistemaElaborazione_MdiChildActivate
        calledForm = Nothing
    End Sub
    ''' <summary>
    ''' Keeps the erogante selector disabled while any child is open. Open windows then keep working
    ''' on the CodE they were opened with. It is re-enabled only when no child is left. A hidden
    ''' selector is not touched.
    ''' </summary>
    Private Sub SelettoreErogMain() ' identica alla routine contenuta in ricerca parametri, questi controlli sono necessari in quanto
        ' bloccano il selettore erogante quando c'è aperta un'altra form di diversa dalla quale viene invocato, dopo
        ' aver cambiato erogante
        If SelErog_Main.Visible Then
            If (Me.MdiChildren.Count > 0) Then
                SelErog_Main.Enabled = False
            Else
                SelErog_Main.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows only the contextual ribbon group and side panels that match the active child, and
    ''' hides all the others. The SelectedTabIndex values (2, 4, 5, 6, 7, 8) are fixed tab
    ''' positions, so reordering ribbon tabs changes which tab each window selects.
    ''' </summary>
    Private Sub SistemaElaborazione_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        Dim frmFiglio As Object

        ' After the last child closes, ActiveMdiChild is Nothing. The Else branch then hides every
        ' contextual group and restores the panel with showPanel.
        frmFiglio = Me.ActiveMdiChild
        Try
            If Not IsNothing(frmFiglio) Then
                If frmFiglio.ToString.IndexOf("GestioneFormule") <> -1 Then
                    rbnGruppoGF.Visible = True

                    rbnGruppoRP.Visible = False


                    rbnGruppoET.Visible = False
                    rbnGruppoDV.Visible = False
                    rbnGruppoEE.Visible = False
                    rbnGruppoConfronta.Visible = False
                    pnl_ErogD_Selected.Visible = False
                    pnl_ErogD_Conf.Visible = False
                    Panel4_CodDev.Visible = True
                    Dim frmx As GestioneFormule
                    frmx = Me.ActiveMdiChild
                    Me.C1Ribbon1.SelectedTabIndex = 2
                    hidePanel()
                ElseIf frmFiglio.ToString.IndexOf("ElencoErrori") <> -1 Then
                    rbnGruppoRP.Visible = False
                    rbnGruppoGF.Visible = False
                    rbnGruppoET.Visible = False
                    rbnGruppoDV.Visible = False
                    rbnGruppoEE.Visible = True
                    rbnGruppoConfronta.Visible = False
                    Panel4_CodDev.Visible = False
                    pnl_ErogD_Selected.Visible = False
                    pnl_ErogD_Conf.Visible = False
                    Me.C1Ribbon1.SelectedTabIndex = 8
                    hidePanel()
                ElseIf frmFiglio.ToString.IndexOf("RicercaParametri") <> -1 Then
                    rbnGruppoRP.Visible = True
                    rbnGruppoGF.Visible = False
                    rbnGruppoET.Visible = False
                    rbnGruppoDV.Visible = False
                    rbnGruppoEE.Visible = False
                    rbnGruppoConfronta.Visible = False
                    Panel4_CodDev.Visible = False
                    pnl_ErogD_Selected.Visible = False
                    pnl_ErogD_Conf.Visible = False
                    Me.C1Ribbon1.SelectedTabIndex = 4
                    hidePanel()
                    'gestione Ribbon gruppo 3 Visualizza REport
                ElseIf frmFiglio.ToString.IndexOf("VisualizzaReport") <> -1 Then
                    ' For a report name other than the two cases, the ET and DV groups keep their
                    ' previous visibility and the selected tab stays unchanged.
                    Dim formVisRep As VisualizzaReport = frmFiglio
                    Select Case formVisRep.GetNomeReport
                        Case "rptSCTestate"
                            rbnGruppoET.Visible = True
                            rbnGruppoDV.Visible = False
                            Me.C1Ribbon1.SelectedTabIndex = 5
                        Case "rptSCDettaglioVoci"
                            rbnGruppoET.Visible = False
                            rbnGruppoDV.Visible = True
                            Me.C1Ribbon1.SelectedTabIndex = 6
                    End Select
                    rbnGruppoRP.Visible = False
                    rbnGruppoEE.Visible = False
                    rbnGruppoGF.Visible = False
                    rbnGruppoConfronta.Visible = False
                    Panel4_CodDev.Visible = False
                    pnl_ErogD_Selected.Visible = False
                    pnl_ErogD_Conf.Visible = False
                    hidePanel()
                ElseIf frmFiglio.ToString.IndexOf("ConfrontoVoci") <> -1 Then
                    rbnGruppoRP.Visible = False
                    rbnGruppoGF.Visible = False
                    rbnGruppoET.Visible = False
                    rbnGruppoEE.Visible = False
                    rbnGruppoDV.Visible = False
                    rbnGruppoConfronta.Visible = True
                    Panel4_CodDev.Visible = False
                    ' The compare window is the only one that shows both erogante panels.
                    pnl_ErogD_Selected.Visible = True
                    pnl_ErogD_Conf.Visible = True
                    hidePanel()
                    Me.C1Ribbon1.SelectedTabIndex = 7
                Else
                    ' For an unrecognised child, the groups and panels keep whatever state they
                    ' had before; only hidePanel runs.
                    hidePanel()
                End If
            Else
                rbnGruppoRP.Visible = False
                rbnGruppoGF.Visible = False
                rbnGruppoET.Visible = False
                rbnGruppoDV.Visible = False
                rbnGruppoEE.Visible = False
                rbnGruppoConfronta.Visible = False
                Panel4_CodDev.Visible = False
                pnl_ErogD_Selected.Visible = False
                pnl_ErogD_Conf.Visible = False
                showPanel()

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Tabs 1 and 2 use none of the side panels.
    ''' </summary>
    Private Sub disabilitaPaneltab12() Handles RibbonTab2.Select, RibbonTab1.Select
        Panel4_CodDev.Visible = False
        pnl_ErogD_Selected.Visible = False
        pnl_ErogD_Conf.Visible = False
    End Sub

    ''' <summary>
    ''' Tabs 4 and 5 go with formula editing, so they show only Panel4_CodDev.
    ''' </summary>
    Private Sub abilitaPaneltabGF() Handles RibbonTab5.Select, RibbonTab4.Select
        Panel4_CodDev.Visible = True
        pnl_ErogD_Selected.Visible = False
        pnl_ErogD_Conf.Visible = False
    End Sub

    ''' <summary>
    ''' Tab 8 goes with the compare window and shows both erogante panels, matching the
    ''' ConfrontoVoci branch above.
    ''' </summary>
    Private Sub abilitaPaneltabCV() Handles RibbonTab8.Select
        Panel4_CodDev.Visible = False
        pnl_ErogD_Selected.Visible = True
        pnl_ErogD_Conf.Visible = True
    End Sub

    Private Sub rbnSMSw10_Click(sender As Object, e As EventArgs) Handles rbnSMSw10.Click
        ' The ribbon and the status bar are always set to the same style, so the two never
        ' mismatch.
        Me.C1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Custom
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Custom
    End Sub

    Private Sub rbnSMSoffice2010s_Click(sender As Object, e As EventArgs) Handles rbnSMSoffice2010s.Click
        Me.C1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Silver  'stile "silver" office 2010
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Silver  'stile "silver" office 2010
    End Sub

    Private Sub rbnSMSoffice2010_Click(sender As Object, e As EventArgs) Handles rbnSMSoffice2010.Click
        Me.C1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Black  'stile "black" office 2010
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Black
    End Sub

    Private Sub rbnSMSoffice2010b_Click(sender As Object, e As EventArgs) Handles rbnSMSoffice2010b.Click
        Me.C1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Blue    'stile "blue" office 2010
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Blue    'stile "blue" office 2010
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        'riferimento al sito con nuova istanza del browser
        Process.Start("http://www.vendor-site.example/")
    End Sub

    Private Sub helpButton_Click(sender As Object, e As EventArgs) Handles helpButton.Click
        guidaInLinea.guida("")
    End Sub

    Private Sub Button5_MouseHover(sender As Object, e As EventArgs) Handles Button5.MouseHover
        RichTextBox1.Text = "LInguaggio Sistema di Calcolo Zalberix Pag Plus"
    End Sub

#Region "Benessere"
    ''' <summary>
    ''' The selected erogante is copied to the shared CodE only while the selector is visible.
    ''' Reports read CodE for their Erogante parameter.
    ''' </summary>
    Private Sub SelErog_Main_EroganteScelta() Handles SelErog_Main.EroganteScelta
        If Me.SelErog_Main.Visible Then
            SistemaElaborazioneStart.CodE = SelErog_Main.CodE
        End If
    End Sub
#End Region

End Class

''' <summary>
''' Holds application-wide state that all forms read and write.
''' </summary>
Module SistemaElaborazioneStart
    Public pfc As New PrivateFontCollection

    Public GlobU As APWUtility.Strutture.T_Utente
    Public CodE As Integer 'contiene il codice dell'erogante  selezionato
    Public CodETemp As Integer 'contiene il codice dell'erogante  temp di elaborazione
    Public DescE As String 'contine la descrizione dell'erogante selezionato
    Public Proprietario As String
    Public ritornoEliminaDialog As String 'risposta alla domanda elimina record
    Public saving As Boolean = False 'flag per indicare che si sta salvando il record.  viene utilizzato per l'integrita referenziale solo in fase di salvataggio
End Module
