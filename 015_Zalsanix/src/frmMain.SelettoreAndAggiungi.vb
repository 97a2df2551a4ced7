' Reacts to the selector control and to the add dialog frmAgg_sd on behalf of the MDI children of
' frmMain, and opens a few auxiliary actions. When a selection is made, every open frmAnaBrani,
' frmAnaCantanti or frmAnaLabelCopy child reapplies its filter, and its ribbon buttons are enabled
' according to the selector's fields and the record count. The add handlers read the codes held in
' daAggiungere, look each one up through a typed table adapter using GlobUtente.ConStr, and pass
' the result to the active MDI child. That child then refilters.
Imports FeniceUC

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form

    Private Sub CSelettore_SceltaEffettuata() Handles CSelettore.SceltaEffettuata
        ' Child forms are recognised by a substring of their ToString text, so each open child of
        ' a known kind is refreshed, not just the active one.
        Dim FormApplicato() As Form = Me.MdiChildren
        Dim i As Integer
        Dim cnt As Integer = FormApplicato.Length

        Try
            If cnt > 0 Then
                For i = 0 To FormApplicato.Length - 1
                    If FormApplicato(i).ToString.IndexOf("frmAnaBrani") <> -1 Then
                        fBrani.ApplicaFiltro()
                        ' And and Or do not short-circuit, so getNumeroSchede is always read. For
                        ' example, ISRC "X" with 3 records enables every button, while all three
                        ' fields empty disables the context buttons even if records exist.
                        If (CSelettore.ISRC = "" And CSelettore.CFCantante = "" And CSelettore.CodLCopy = "") Or fBrani.getNumeroSchede = 0 Then
                            rb_AB_ImportaBraniLC.Enabled = True
                            rb_AB_Cantante.Enabled = False
                            rb_AB_LC.Enabled = False
                            rb_AB_StoricoBrani.Enabled = False
                            ' Importing and adding a record stay enabled in both branches, so a
                            ' user can still create data when the view is empty.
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
                    ElseIf FormApplicato(i).ToString.IndexOf("frmAnaCantanti") <> -1 Then
                        fCantanti.ApplicaFiltro()
                        If (CSelettore.ISRC = "" And CSelettore.CFCantante = "" And CSelettore.CodLCopy = "") Or fCantanti.getNumeroSchede = 0 Then
                            rb_AC_Importa.Enabled = True
                            rb_AC_Brano.Enabled = False
                            rb_AC_LabelCopy.Enabled = False
                            rb_AC_AggiungiScheda.Enabled = True
                            rb_AC_Salva.Enabled = False
                            rb_AC_GeneraReport.Enabled = False
                        Else
                            rb_AC_Importa.Enabled = True
                            rb_AC_Brano.Enabled = True
                            rb_AC_LabelCopy.Enabled = True
                            rb_AC_AggiungiScheda.Enabled = True
                            rb_AC_Salva.Enabled = True
                            rb_AC_GeneraReport.Enabled = True
                        End If
                    ElseIf FormApplicato(i).ToString.IndexOf("frmAnaLabelCopy") <> -1 Then
                        fLCopy.ApplicaFiltro()
                        If (CSelettore.ISRC = "" And CSelettore.CFCantante = "" And CSelettore.CodLCopy = "") Or fLCopy.getNumeroSchede = 0 Then
                            ' In this empty case rb_ALC_ImportaBraniLC and rb_ALC_AggiungiScheda
                            ' are left in whatever state they already had.
                            rb_ALC_Brano.Enabled = False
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

                    End If
                Next
            End If

        Catch ex As Exception
            ' Any failure is shown to the user and also recorded through RegistraEvento, and the
            ' method returns without rethrowing.
            MsgBox("CSelettore_SceltaEffettuata - " & ex.Message, MsgBoxStyle.Exclamation)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CSelettore_SceltaEffettuata - frmMain", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Both import buttons share this handler. It passes 26 as the second argument, and every other
    ''' argument is empty, zero, False or -1.
    ''' </summary>
    Private Sub ImportaBraniLC_Click(sender As Object, e As EventArgs) Handles rb_AB_ImportaBraniLC.Click, rb_ALC_ImportaBraniLC.Click
        Try
            AvviaAPPServiziCore("", 26, 0, 0, "", "", "", "", 0, "", 0, 0, False, "", -1, "", "", False)
        Catch ex As Exception
            MsgBox("ImportaBraniLC_Click - " & ex.Message, MsgBoxStyle.Exclamation)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "ImportaBraniLC_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    Private Sub aggiungiBrano() Handles frmAgg_sd.e_aggiungiBrano
        ' Only a label-copy or singer child is handled. With any other active child this event
        ' does nothing.
        Dim frm As Object = Me.ActiveMdiChild

        If frm.ToString.IndexOf("frmAnaLabelCopy") <> -1 Then
            Dim scheda As frmAnaLabelCopy = CType(Me.ActiveMdiChild, frmAnaLabelCopy)
            Dim tb As New DataSet1.Brani1DataTable
            Dim ta As New DataSet1TableAdapters.Brani1TableAdapter
            ta.Connection.ConnectionString = GlobUtente.ConStr
            ' Each code in daAggiungere must match at least one row, because Rows(0) is read
            ' directly and there is no Try block here.
            For i = 0 To daAggiungere.Count - 1
                tb = ta.GetDataByISRC(daAggiungere(i))
                scheda.AggiungiBrano(CStr(tb.Rows(0).Item("ISRC")))
            Next
            ' The filter is reapplied once, after all codes are added, rather than once per code.
            scheda.ApplicaFiltro()
        ElseIf frm.ToString.IndexOf("frmAnaCantanti") <> -1 Then
            Dim scheda As frmAnaCantanti = CType(Me.ActiveMdiChild, frmAnaCantanti)
            Dim tb As New DataSet1.Brani1DataTable
            Dim ta As New DataSet1TableAdapters.Brani1TableAdapter
            ta.Connection.ConnectionString = GlobUtente.ConStr
            For i = 0 To daAggiungere.Count - 1
                tb = ta.GetDataByISRC(daAggiungere(i))
                scheda.AggiungiBrano(CStr(tb.Rows(0).Item("ISRC")))
            Next
            scheda.ApplicaFiltro()
        End If
    End Sub

    Private Sub aggiungiCantante() Handles frmAgg_sd.e_aggiungiCantante
        Dim frm As Object = Me.ActiveMdiChild
        ' The active child is cast to frmAnaBrani without a check, so this event is only valid
        ' while such a form is active.
        Dim scheda As frmAnaBrani = CType(Me.ActiveMdiChild, frmAnaBrani)
        Dim tb As New DataSet1.Cantanti1DataTable
        Dim ta As New DataSet1TableAdapters.Cantanti1TableAdapter
        ta.Connection.ConnectionString = GlobUtente.ConStr
        For i = 0 To daAggiungere.Count - 1
            ' Each fiscal code is looked up and its first row's CoFi is passed on, so every code
            ' needs a matching row.
            tb = ta.GetDataByCoFi(daAggiungere(i))
            scheda.AggiungiCantanti(CStr(tb.Rows(0).Item("CoFi")))
        Next
        scheda.ApplicaFiltro()
    End Sub

    Private Sub aggiungiLabelCopy() Handles frmAgg_sd.e_aggiungiLabelCopy
        ' A singer child receives every track under each label copy, not the label copy itself.
        If Me.ActiveMdiChild.ToString.IndexOf("frmAnaCantanti") <> -1 Then
            Dim scheda As frmAnaCantanti = CType(Me.ActiveMdiChild, frmAnaCantanti)
            Dim tb As New DataSet1.Brani1DataTable
            Dim ta As New DataSet1TableAdapters.Brani1TableAdapter
            ta.Connection.ConnectionString = GlobUtente.ConStr
            For i = 0 To daAggiungere.Count - 1
                tb = ta.GetDataByLabelCopy(daAggiungere(i))
                ' A label copy with no tracks adds nothing; one with several tracks adds each of
                ' them.
                For j = 0 To tb.Rows.Count - 1
                    scheda.AggiungiBrano(CStr(tb.Rows(j).Item("ISRC")))
                Next
            Next
            scheda.ApplicaFiltro()
        Else
            ' Any other active child is treated as frmAnaBrani, which receives the label copy code
            ' itself.
            Dim scheda As frmAnaBrani = CType(Me.ActiveMdiChild, frmAnaBrani)
            Dim tb As New DataSet1.LabelCopy1DataTable
            Dim ta As New DataSet1TableAdapters.LabelCopy1TableAdapter
            ta.Connection.ConnectionString = GlobUtente.ConStr
            For i = 0 To daAggiungere.Count - 1
                tb = ta.GetDataByCodLabelCopy(daAggiungere(i))
                scheda.AggiungiLC(CStr(tb.Rows(0).Item("CodLabelCopy")))
            Next
            scheda.ApplicaFiltro()
        End If
    End Sub

    Private Sub RalvilorLogo_Click(sender As Object, e As EventArgs) Handles RalvilorLogo.Click
        ' Process.Start with a web address opens it in the system's default handler.
        System.Diagnostics.Process.Start("http://www.vendor.example/")
    End Sub

    Private Sub companyLogoPanel_Click(sender As Object, e As EventArgs) Handles companyLogoPanel.Click
        ' The target address comes from the WebSite application setting.
        System.Diagnostics.Process.Start(My.Settings.WebSite)
    End Sub

    Private Sub ImportaRilevazioniDaTxt()
        Dim fileTesto As String = ""

        Dim filedlg3 As New OpenFileDialog
        filedlg3.Filter = "File di testo|*.txt|Tutti i file|*.*"
        filedlg3.Title = "Selezionare un file da importare"

        ' If the dialog is cancelled, fileTesto stays empty and no import runs.
        If filedlg3.ShowDialog = DialogResult.OK Then
            fileTesto = filedlg3.FileName
        End If

        ' Disabilita il cursore e se ferma sulla form
        Me.Cursor = Cursors.WaitCursor

        ' The wait cursor is set before this call, so it shows during ImportaRilevazioni, which
        ' runs on the UI thread.
        If fileTesto <> "" Then ImportaRilevazioni(fileTesto)

        ' Ripristina il cursore del mouse
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Panel1_Click(sender As Object, e As EventArgs) Handles Panel1.Click
        Dim aSubjForm As New frmAbout
        aSubjForm.Init(VarGlob.Proprietario, VarGlob.VersioneApplicazione, My.Application.Info.Copyright, My.Resources.about, My.Resources.logo245x67_ombra, My.Resources.logo_fenice2)
    End Sub
End Class
