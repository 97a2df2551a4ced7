' Runs the main window's ribbon commands: contribution and anomaly reports, application exit, MDI
' layout, event log, help, update check, the monthly, half-yearly and consolidation runs, and the
' singer and song record screens. Each report handler builds a list of SQL strings in a fixed
' order and passes it, with a .flxr layout path and a title, to CallVisualizzaReport. The record
' handlers act on the active MDI child, converted to frmAnaCantanti or frmAnaBrani. Adding a
' singer record disables the ribbon buttons and the shared CSelettore, and a successful Salva or a
' Chiudi enables them again. Most handlers catch exceptions and log them through RegistraEvento
' with Reg_ErrGenerico.
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient
Imports RenvoLin.UtilDatabase
Imports APWUtility
Imports RenvoLin.UtilReport
Imports ZenteFen
Imports FeniceUC


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds four queries for the monthly contributions report. If no month and year come back
    ''' from the period dialog, the first three queries cover every period.
    ''' </summary>
    Private Sub rb_AdL_ReportCM_DB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AdL_ReportCM_DB.Click

        Dim Query As New List(Of String)
        Dim SQL As String = ""
        Dim NumMese As String = ""
        Dim Anno As String = ""
        Dim Periodo As String = ""

        'Effettuo selezione periodo elaborazione

        Dim oFrmPeriodi As frmPeriodi = New frmPeriodi
        Dim TipoControllo As Integer = 1
        ' NumMese and Anno are read back after Init, so the dialog returns the chosen month and
        ' year through them. An unchanged empty value is treated below as no period chosen.
        oFrmPeriodi.Init(TipoControllo, NumMese, Anno, "", "", True)

        If NumMese <> "" And Anno <> "" Then
            ' Example: NumMese "5" and Anno "2023" give 00/05/2023 followed by an apostrophe. That
            ' trailing apostrophe closes the literal opened in each WHERE clause, and any
            ' apostrophe inside the year is doubled.
            Periodo = "00/" & Format(CInt(NumMese), "00") & "/" & Replace(Anno, "'", "''") & "'"
        End If

        ' One row per period. With Periodo 00/05/2023, Data is SUBSTRING(7,4) "2023" plus
        ' SUBSTRING(4,2) "05", which gives "202305", so ORDER BY Data sorts by year and then
        ' month. VPeriodo is "05/2023". Each Totale column adds the function result for 0 and for
        ' 1, matching its PrimaReg and Periodico columns.
        SQL = "SELECT Periodo, " & _
                    "SUBSTRING(Periodo, 7, 4) + SUBSTRING(Periodo, 4, 2) as Data, " & _
                    "SUBSTRING(Periodo, 4, 7) as VPeriodo, " & _
                    "dbo.ContaArtisti(Periodo,'') as Artisti, " & _
                    "Count(ISRC) as Brani, " & _
                     "dbo.ParzialeImponibile(Periodo, 0, '') as ImponibilePrimaReg, " & _
                     "dbo.ParzialeImponibile(Periodo, 1, '') as ImponibilePeriodico, " & _
                     "(dbo.ParzialeImponibile(Periodo, 0, '') + dbo.ParzialeImponibile(Periodo, 1, '')) as TotaleImponibile, " & _
                     "dbo.ParzialeContributi(Periodo, 0, '') as ContributoPrimaReg, " & _
                     "dbo.ParzialeContributi(Periodo, 1, '') as ContributoPeriodico, " & _
                     "(dbo.ParzialeContributi(Periodo, 0, '') + dbo.ParzialeContributi(Periodo, 1, '')) as TotaleContributo " & _
                     "FROM vw_Output "


        ' The WHERE text opens the quote that Periodo's trailing apostrophe closes.
        If Periodo <> "" Then
            SQL = SQL & " WHERE Periodo = '" & Periodo
        End If

        SQL = SQL & "GROUP BY Periodo ORDER BY Data"

        Query.Add(SQL)


        ' The same figures broken down per singer, with A.CoFi passed as the third function
        ' argument. The shown name falls back to surname plus name when Pseudonimo is null or
        ' empty. TotBrani counts distinct ISRC codes for that singer and period through a
        ' correlated subquery, while Brani counts grouped rows.
        SQL = "SELECT " & _
                   "Periodo, " & _
                   "A.CoFi, " & _
                   "Case ISNULL(B.Pseudonimo, '') WHEN '' THEN B.Cogd + ' ' + B.Nomd ELSE B.Pseudonimo END AS Pseudonimo, " & _
                   "B.Cogd + ' ' + B.Nomd as CognomeNome, " & _
                   "SUBSTRING(Periodo, 7, 4) + SUBSTRING(Periodo, 4, 2) as Data," & _
                   "SUBSTRING(Periodo, 4, 7) as VPeriodo,  " & _
                   "Count(ISRC) as Brani, " & _
                   "dbo.ParzialeImponibile(Periodo, 0, A.Cofi) as ImponibilePrimaReg, " & _
                   "dbo.ParzialeImponibile(Periodo, 1, A.Cofi) as ImponibilePeriodico, " & _
                   "(dbo.ParzialeImponibile(Periodo, 0, A.Cofi) + dbo.ParzialeImponibile(Periodo, 1, A.Cofi)) as TotaleImponibile," & _
                   "dbo.ParzialeContributi(Periodo, 0, A.Cofi) as ContributoPrimaReg, " & _
                   "dbo.ParzialeContributi(Periodo, 1, A.CoFi) as ContributoPeriodico, " & _
                   "(dbo.ParzialeContributi(Periodo, 0, A.CoFi) + dbo.ParzialeContributi(Periodo, 1, A.CoFi)) as TotaleContributo," & _
                   "(SELECT COUNT(DISTINCT VW_Output.ISRC) FROM vw_Output WHERE vw_Output.Cofi=A.CoFi AND vw_Output.Periodo = A.Periodo) as TotBrani    " & _
                   "FROM vw_Output A INNER JOIN Cantanti B ON A.CoFi = B.CoFi   "

        If Periodo <> "" Then
            SQL = SQL & " WHERE Periodo = '" & Periodo
        End If

        ' The grouping repeats the surname plus name expression so that the non-aggregated
        ' CognomeNome column is allowed in the select.
        SQL = SQL & "GROUP BY Periodo, A.CoFi, Pseudonimo, B.Cogd + ' ' + B.Nomd " & _
                 "ORDER BY Data, Pseudonimo "

        Query.Add(SQL)

        ' Per-song detail rows. Each CASE pair puts ImponibileConvenzionale and
        ' ContributoSalaIncisione into the first-registration column when Periodico is 0 or null,
        ' and into the periodic column when it is 1. Any other value gives zero in both columns.
        SQL = "SELECT " & _
                   "vw_Output.ISRC, " & _
                   "dbo.Brani.Titolo," & _
                   "dbo.Brani.Data, " & _
                   "dbo.vw_Output.CodiceFascia,  " & _
                   "dbo.vw_Output.Fascia, " & _
                   "dbo.vw_Output.CoFi, " & _
                   "dbo.vw_Output.Periodo," & _
            "CASE ISNULL(vw_Output.Periodico, 0) WHEN 0 THEN dbo.vw_Output.ImponibileConvenzionale ELSE 0 END as ImponibilePrimaReg," & _
            "CASE ISNULL(vw_Output.Periodico, 0) WHEN 1 THEN dbo.vw_Output.ImponibileConvenzionale ELSE 0 END as ImponibilePeriodico," & _
            "CASE ISNULL(vw_Output.Periodico, 0) WHEN 0 THEN dbo.vw_Output.ContributoSalaIncisione ELSE 0 END as ContributoPrimaReg," & _
            "CASE ISNULL(vw_Output.Periodico, 0) WHEN 1 THEN dbo.vw_Output.ContributoSalaIncisione ELSE 0 END as ContributoPeriodico "

        SQL = SQL & "FROM vw_Output INNER JOIN Brani ON vw_Output.ISRC = dbo.Brani.ISRC "


        If Periodo <> "" Then
            SQL = SQL & " WHERE Periodo = '" & Periodo
        End If

        SQL = SQL & " ORDER BY Titolo"

        Query.Add(SQL)


        ' Label-copy lookup. The RIGHT OUTER JOIN keeps every vw_Output row, and TitoloLC and
        ' CodLC are null where a song has no label copy. No period filter is added here.
        SQL = "SELECT        " & _
                "dbo.LabelCopy.Titolo AS TitoloLC, dbo.LabelCopy.CodLabelCopy AS CodLC, dbo.LabelCopyBrani.ISRC, VW_Output.Periodo, dbo.vw_Output.CoFi " & vbNewLine &
                "FROM dbo.LabelCopy INNER JOIN " & vbNewLine &
                "dbo.LabelCopyBrani ON dbo.LabelCopy.CodLabelCopy = dbo.LabelCopyBrani.CodLabelCopy RIGHT OUTER JOIN " & vbNewLine &
                "dbo.VW_Output ON dbo.LabelCopyBrani.ISRC = dbo.VW_Output.ISRC "

        SQL = SQL & " ORDER BY TitoloLC"

        Query.Add(SQL)


        ' Query holds, in this order, the period totals, the per-singer rows, the per-song rows
        ' and the label-copy lookup.
        CallVisualizzaReport("ContributiMensili", PercorsoReports & "\B_RiepilogoContribuzioniMensili_DettaglioBrani.flxr", Query, "Riepilogo Contribuzioni Mensili")

    End Sub

    ''' <summary>
    ''' The first query lists the songs that have at least one entry in VW_ElencoErroreBrani. The
    ''' second lists each distinct error per song.
    ''' </summary>
    Private Sub rb_AdL_ReportB_Anomalie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AdL_ReportB_Anomalie.Click
        Dim Query As New List(Of String)

        Query.Add("SELECT DISTINCT ISRC, Titolo FROM Brani WHERE ISRC In (Select ISRC FROM VW_ElencoErroreBrani);")
        Query.Add("Select DISTINCT VW_ElencoErroreBrani.ISRC, Brani.ISRC, VW_ElencoErroreBrani.Errore FROM (Brani INNER JOIN VW_ElencoErroreBrani On Brani.ISRC = VW_ElencoErroreBrani.ISRC);")


        CallVisualizzaReport("AnomalieBrani", PercorsoReports & "\B_ElencoErroriBrano.flxr", Query, "Anomalie Brani")

    End Sub

    Private Sub rb_AdL_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AdL_Esci.Click
        Try
            ' With no child windows open the application closes without asking. Otherwise the user
            ' must confirm, because the message warns that unsaved data is lost.
            If Me.MdiChildren.Length = 0 Then
                ' On both closing paths the database connection is closed and the exit is logged
                ' before Close.
                Call ConnectionCloseDB()
                RegistraEvento(E_Eventi.Reg_Chiudi)
                Me.Close()
            Else
                Select Case MsgBox("Si desidera veramente uscire dall'applicazione?" & vbCrLf & "I dati non salvati andranno persi.", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
                    Case MsgBoxResult.Yes
                        Call ConnectionCloseDB()
                        RegistraEvento(E_Eventi.Reg_Chiudi)
                        Me.Close()
                    ' No leaves the application and its windows as they are.
                    Case MsgBoxResult.No
                End Select
            End If

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AdL_Esci_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' The three layout handlers rearrange the open MDI children: cascade here, then vertical and
    ''' horizontal tiling.
    ''' </summary>
    Private Sub rb_V_Sovrapponi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_V_Sovrapponi.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub rb_V_Verticale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_V_Verticale.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub rb_V_Orizzontale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_V_Orizzontale.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub rb_AdL_LogEventi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AdL_LogEventi.Click
        Dim frmLogEventi As New frmLog

        Call CallForm(frmLogEventi)
    End Sub

    Private Sub rb_AdL_GuidaInLinea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AdL_GuidaInLinea.Click
        ' Opens the online help page with the shell's default handler for the address.
        Process.Start("http://www.updates.example/aggiornamenti/ZalsaNix/index.htm")
    End Sub

    Private Sub rb_AdL_VerificaAggiornamenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AdL_VerificaAggiornamenti.Click


        Me.Cursor = Cursors.WaitCursor

        Dim clsUpd As New FeniceUC.clsAggiornamenti
        ' Passes the user name, the licence key, the running application version, the update
        ' folder address and the stored remember-choice flag to the update check.
        clsUpd.VerificaAggiornamenti(AbilitazioniNomeUtente(), AbilitazioniChiave, 109, VarGlob.VersioneApplicazione, "http://www.updates.example/aggiornamenti/ZalsaNix/aggiornamenti/", VarGlob.m_NonRicordareAggiornamento)

        ' End stops the process at once, without closing forms or the database connection, when
        ' the update component asks to quit.
        If clsUpd.TerminaSubito Then
            End
        End If

        ' InUpdate False means no update was started, and this is reported as already up to date.
        If clsUpd.InUpdate = False Then
            MsgBox("Il programma è già aggiornato all'ultima versione disponibile", MsgBoxStyle.Information)
        End If

        ' The default cursor is restored only on the path that did not end the process.
        Me.Cursor = Cursors.Default
    End Sub


#Region "Ribbon ADL - Sezione?"


#Region "Eventi Menu Elabora"

    ''' <summary>
    ''' Monthly run: asks for a month and year, then generates the output for that month.
    ''' </summary>
    Private Sub rb_C_Mensile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_C_Mensile.Click
        Dim Mese As String = ""
        Dim Anno As String = ""

        'Selezione intervallo mesi
        Dim oFrmPeriodi As frmPeriodi = New frmPeriodi
        Dim TipoControllo As Integer = 1
        oFrmPeriodi.Init(TipoControllo, Mese, Anno, "", "", False)

        ' Both values are required, and the run stops with a warning if either is missing.
        If Mese = "" Or Anno = "" Then
            MsgBox("Selezionare il periodo prima di poter procedere ai conteggi!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Example: Mese "3" and Anno "2024" give "01/03/2024".
        Call GeneraOutputMensile("01/" & Format(CInt(Mese), "00") & "/" & Anno, True)

    End Sub

    ''' <summary>
    ''' Half-yearly run: dialog type 2 returns a month, a year, a half-year number and that half's
    ''' year.
    ''' </summary>
    Private Sub rb_C_Periodica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_C_Periodica.Click
        Dim Mese As String = ""
        Dim Anno As String = ""
        Dim Semestre As String = ""
        Dim AnnoPer As String = ""
        Dim DataInizio As String = ""
        Dim DataFine As String = ""


        'Selezione semestre
        Dim oFrmSemestre As frmPeriodi = New frmPeriodi
        oFrmSemestre.Init(2, Mese, Anno, Semestre, AnnoPer, False)

        If Semestre = "" Or AnnoPer = "" Or Mese = "" Or Anno = "" Then
            MsgBox("Selezionare il periodo e il semestre prima di poter procedere ai conteggi!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Semestre is a string compared with integer cases. For AnnoPer 2024, "1" gives 01/01/2024
        ' to 01/07/2024 and "2" gives 01/07/2024 to 01/01/2025, so the end date is the first day
        ' after the half. Any other value leaves both dates empty.
        Select Case Semestre
            Case 1
                DataInizio = "01/01/" & AnnoPer
                DataFine = "01/07/" & AnnoPer
            Case 2
                DataInizio = "01/07/" & AnnoPer
                ' The addition is done before the concatenation, so 2024 becomes "01/01/2025".
                DataFine = "01/01/" & CInt(AnnoPer) + 1
        End Select

        ' The third argument uses the same 00/MM/YYYY form as the Periodo values filtered in the
        ' monthly report.
        GeneraOutputPeriodico(DataInizio, DataFine, "00/" & Format(CInt(Mese), "00") & "/" & Anno)

    End Sub

    ''' <summary>
    ''' Consolidation runs only after explicit confirmation.
    ''' </summary>
    Private Sub rb_C_Consolida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_C_Consolida.Click
        Dim Scelta As MsgBoxResult
        Dim Errore As Integer
        Dim Cn As New SqlConnection

        Scelta = MsgBox("Attenzione, si è certi di voler consolidare i dati?", _
                       MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                       "Consolida dati" _
            )

        If Scelta = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The connection string comes from the current user's settings in VarGlob.
        Cn.ConnectionString = VarGlob.GlobUtente.ConStr
        Try
            Cn.Open()

            ' Runs UP_ConsolidaOutput and reads its Errore column, where 0 means success.
            Errore = ValoreSQLRS("EXECUTE UP_ConsolidaOutput", "Errore", 1, Cn.CreateCommand)

        Catch ex As Exception
            ' A failure to open the connection or run the procedure is forced to a nonzero code,
            ' so it is reported as failed.
            Errore = 1
        End Try

        If Errore = 0 Then
            MsgBox("Consolidamento effettuato con successo", MsgBoxStyle.Information)
        Else
            MsgBox("L'operazione di consolidamento è fallita", MsgBoxStyle.Critical)
        End If

        ' The connection is closed after both outcomes, and SqlConnection.Close is allowed on a
        ' connection that never opened.
        Cn.Close()
    End Sub


    Private Sub rb_C_Rilevazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_C_Rilevazioni.Click
        ImportaRilevazioniDaTxt()
    End Sub

    Private Sub rb_C_Integra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_C_Integra.Click
        Dim Frm As New frmIntegraUniemens

        ' The integration form is shown modally, so the main window waits until it closes.
        Frm.ShowDialog()
    End Sub


#End Region

#End Region


#Region "Analitica Cantanti"

    ''' <summary>
    ''' Enables the ribbon buttons and the selector that AggiungiScheda disabled, then closes the
    ''' singer screen.
    ''' </summary>
    Private Sub rb_AC_Chiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AC_Chiudi.Click
        ' The active child is converted implicitly to frmAnaCantanti, and the conversion throws if
        ' another form type is active.
        Dim CF_uc As frmAnaCantanti = ActiveMdiChild

        rb_AC_Brano.Enabled = True
        rb_AC_LabelCopy.Enabled = True
        rb_AC_AggiungiScheda.Enabled = True
        rb_AC_GeneraReport.Enabled = True
        rb_AC_Importa.Enabled = True
        CSelettore.Enabled = True
        CF_uc.Chiudi()
    End Sub

    Private Sub rb_AC_Salva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AC_Salva.Click
        Dim CF_uc As frmAnaCantanti = ActiveMdiChild
        Dim CodF As String

        Try
            ' The key is read before saving so that the selector can reselect the same singer
            ' after the list reloads.
            CodF = CF_uc.getChiave

            ' Buttons are enabled again only when the save succeeds. A failed save leaves the
            ' screen in editing mode.
            If CF_uc.Salva = True Then
                rb_AC_Brano.Enabled = True
                rb_AC_LabelCopy.Enabled = True
                rb_AC_AggiungiScheda.Enabled = True
                rb_AC_GeneraReport.Enabled = True
                rb_AC_Importa.Enabled = True
                CSelettore.Enabled = True
                ' Reloading first puts a newly added singer in the list before SetCFCantante
                ' selects it.
                CSelettore.CaricaCantanti()
                CSelettore.SetCFCantante(CodF)
            End If

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AC_Salva_Click - frmMain", ex.Message, True)
        End Try

    End Sub

    Private Sub rb_AC_eliminaScheda_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AC_eliminaScheda.Click
        Try
            Dim uc As frmAnaCantanti = ActiveMdiChild

            ' The removal is logged before EliminaScheda runs.
            RegistraEvento(E_Eventi.Reg_R_Cantante_Scheda)
            uc.EliminaScheda()

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AC_eliminaScheda_Click_1 - frmMain", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Adding a record disables the selector and the other actions and enables only Salva, so
    ''' nothing else can change until Salva succeeds or Chiudi is pressed.
    ''' </summary>
    Private Sub rb_AC_AggiungiScheda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AC_AggiungiScheda.Click
        Try
            Dim uc As frmAnaCantanti = ActiveMdiChild

            CSelettore.Enabled = False

            RegistraEvento(E_Eventi.Reg_A_Cantante_Scheda)
            uc.AggiungiScheda()

            rb_AC_Importa.Enabled = False
            rb_AC_Brano.Enabled = False
            rb_AC_LabelCopy.Enabled = False
            rb_AC_AggiungiScheda.Enabled = False
            rb_AC_Salva.Enabled = True
            rb_AC_GeneraReport.Enabled = False

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AC_AggiungiScheda_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    Private Sub rb_AC_B_AggiungiBrano_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AC_B_AggiungiBrano.Click
        Try
            Dim uc As frmAnaCantanti = ActiveMdiChild

            ' frmAgg_sd is a form-level field that gets a fresh dialog each time. initBrani
            ' receives the caller name and the singer key, and ShowDialog blocks until the user
            ' closes it.
            frmAgg_sd = New frmAggiungi
            RegistraEvento(E_Eventi.Reg_A_Brano_Link,, uc.getChiave)
            frmAgg_sd.initBrani("form_Cantanti", uc.getChiave)
            frmAgg_sd.ShowDialog()
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AC_B_AggiungiBrano_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    Private Sub rb_AC_LC_AggiungiLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AC_LC_AggiungiLC.Click
        Try
            Dim uc As frmAnaCantanti = ActiveMdiChild

            ' The same dialog is set up for label copies for this singer. The event logged is
            ' Reg_A_Brano_Link, as in the song-link handler.
            frmAgg_sd = New frmAggiungi
            RegistraEvento(E_Eventi.Reg_A_Brano_Link,, uc.getChiave)
            frmAgg_sd.initLabelCopy(uc.getChiave)
            frmAgg_sd.ShowDialog()
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AC_LC_AggiungiLC_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    Private Sub rb_AC_Importa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AC_Importa.Click
        Try
            Dim oFrmImporta As New frmImportaAPP

            ' After the import the singer list is reloaded so that imported singers appear. The
            ' event is logged only if both steps succeed.
            oFrmImporta.Init()

            CSelettore.CaricaCantanti()

            RegistraEvento(E_Eventi.Reg_Importa_Percipienti)
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AC_Importa_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    Private Sub rb_AC_B_RimuoviBrani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AC_B_RimuoviBrani.Click
        Dim uc As frmAnaCantanti = ActiveMdiChild

        Try
            ' The link removal is logged before the removal itself.
            RegistraEvento(E_Eventi.Reg_R_Brano_Link)

            uc.RimuoviBrani()
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AC_B_RimuoviBrani_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Singer detail report. The first two queries are filtered by the singer key, with apostrophes
    ''' doubled. The third lists every label-copy and song pair.
    ''' </summary>
    Private Sub rb_AC_GeneraReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AC_GeneraReport.Click
        Dim uc As frmAnaCantanti = ActiveMdiChild
        Dim SQL As New List(Of String)

        ' The comma join with CO_Anagrafica on Codice = Cona supplies the municipality, so a
        ' singer without a matching row returns nothing. The shown name falls back to surname plus
        ' name.
        SQL.Add("SELECT DISTINCT Cantanti.CoFi, CASE ISNULL(Cantanti.Pseudonimo, '')" & vbTab & "WHEN '' THEN Cantanti.Cogd + ' ' + Cantanti.Nomd ELSE Cantanti.Pseudonimo END as Pseudonimo, Cantanti.Cogd + ' ' + Cantanti.Nomd as CognomeNome, CO_Anagrafica.Comune, Cantanti.Sesso, Cantanti.dNascita FROM  Cantanti, CO_Anagrafica WHERE CO_Anagrafica.Codice = Cantanti.Cona AND Cantanti.Cofi = '" & Replace(uc.getChiave, "'", "''") & "' ORDER BY Pseudonimo, CognomeNome;")
        SQL.Add("SELECT DISTINCT BraniCantanti.CoFi, BraniCantanti.ISRC, Brani.Data, Brani.ISRC, Brani.Titolo FROM (Brani INNER JOIN BraniCantanti ON Brani.ISRC = BraniCantanti.ISRC) WHERE BraniCantanti.Cofi = '" & Replace(uc.getChiave, "'", "''") & "' ORDER BY Brani.Titolo;")
        SQL.Add("SELECT LabelCopy.Titolo, LabelCopy.CodLabelCopy, LabelCopyBrani.ISRC FROM LabelCopyBrani INNER JOIN LabelCopy ON LabelCopyBrani.CodLabelCopy = LabelCopy.CodLabelCopy")

        CallVisualizzaReport("ElencoArtistiB", PercorsoReports & "\B_ElencoArtistiB.flxr", SQL, "Dettaglio Artista")

    End Sub

#End Region

#Region "Ribbon Analitica Brani"

#Region "Eventi Ribbon Analitica Brani"

    ''' <summary>
    ''' Enables the song-screen ribbon buttons and the selector again, then closes the song screen.
    ''' </summary>
    Private Sub rbn_AB_Chiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn_AB_Chiudi.Click
        Dim uc As frmAnaBrani = ActiveMdiChild

        rb_AB_Cantante.Enabled = True
        rb_AB_LC.Enabled = True
        rb_AB_StoricoBrani.Enabled = True
        rb_AB_AggiungiScheda.Enabled = True
        rb_AB_GeneraReport.Enabled = True
        rb_AB_ImportaBraniLC.Enabled = True
        CSelettore.Enabled = True
        uc.Chiudi()
    End Sub

    Private Sub rb_AB_Salva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AB_Salva.Click
        Try
            Dim uc As frmAnaBrani = ActiveMdiChild
            Dim Chiave As String

            ' The ISRC key is read and the change is logged before Salva, so the log entry is
            ' written whether or not the save succeeds.
            Chiave = uc.getChiave

            RegistraEvento(E_Eventi.Reg_M_Brano_Scheda, Chiave)

            If uc.Salva = True Then
                rb_AB_Cantante.Enabled = True
                rb_AB_LC.Enabled = True
                rb_AB_StoricoBrani.Enabled = True
                rb_AB_AggiungiScheda.Enabled = True
                rb_AB_GeneraReport.Enabled = True
                rb_AB_ImportaBraniLC.Enabled = True
                CSelettore.Enabled = True
                ' The song list is reloaded before SetISRC so that a new song can be selected.
                CSelettore.CaricaBrani()
                CSelettore.SetISRC(Chiave)
            End If

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AB_Salva_Click - frmMain", ex.Message, True)
        End Try

    End Sub

    Private Sub rb_AB_C_AggiungiCantanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AB_C_AggiungiCantante.Click
        Try
            Dim uc As frmAnaBrani = ActiveMdiChild

            frmAgg_sd = New frmAggiungi
            ' Unlike the singer-side link handlers, this event is logged without the record key.
            RegistraEvento(E_Eventi.Reg_A_Cantante_Link)
            frmAgg_sd.initCantanti(uc.getChiave)
            frmAgg_sd.ShowDialog()

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AB_C_AggiungiCantanti_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    Private Sub rb_AB_C_RimuoviCantanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AB_C_RimuoviCantante.Click
        Try
            Dim uc As frmAnaBrani = ActiveMdiChild

            RegistraEvento(E_Eventi.Reg_R_Cantante_Link)
            ' Link removal is left to the song screen's RimuoviCantanti.
            uc.RimuoviCantanti()

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AB_C_RimuoviCantanti_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    Private Sub rb_AB_LC_AggiungiLabelCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AB_LC_AggiungiLabelCopy.Click
        Try
            Dim uc As frmAnaBrani = ActiveMdiChild

            frmAgg_sd = New frmAggiungi
            RegistraEvento(E_Eventi.Reg_A_LC_Link)
            ' The same initLabelCopy used on the singer screen, here given the song key.
            frmAgg_sd.initLabelCopy(uc.getChiave)
            frmAgg_sd.ShowDialog()
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AB_LC_AggiungiLabelCopy_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    Private Sub rb_AB_LC_RimuoviLabelCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AB_LC_RimuoviLabelCopy.Click
        Try
            Dim uc As frmAnaBrani = ActiveMdiChild

            RegistraEvento(E_Eventi.Reg_R_LC_Link)
            uc.RimuoviLC()

        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico,,,, "rb_AB_LC_RimuoviLabelCopy_Click - frmMain", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Song detail report. Only the first query is filtered by this song's ISRC. The singer links
    ''' and the history cover all songs, and the history is ordered by label-copy title and then
    ''' PeriodoDal.
    ''' </summary>
    Private Sub rb_AB_GeneraReport_Rilevazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_AB_GeneraReport_Rilevazioni.Click
        Dim uc As frmAnaBrani = ActiveMdiChild
        Dim SQL As New List(Of String)


        SQL.Add("SELECT DISTINCT Brani.ISRC, Brani.Data, Brani.Titolo, Brani.IgnoraElaborazione FROM  Brani WHERE Brani.ISRC = '" & Replace(uc.getChiave, "'", "''") & "' ORDER BY Brani.Titolo;")
        SQL.Add("SELECT DISTINCT BraniCantanti.ISRC, BraniCantanti.CoFi, Cantanti.CoFi, Cantanti.Pseudonimo, Cantanti.Cogd + ' ' + Cantanti.Nomd as CognomeNome FROM (Cantanti INNER JOIN BraniCantanti ON Cantanti.CoFi = BraniCantanti.CoFi) ORDER BY Cantanti.Pseudonimo, CognomeNome;")

        SQL.Add("SELECT DISTINCT " & _
                    " VW_StoricoBrani.ID, VW_StoricoBrani.DataInserimento, VW_StoricoBrani.Quantita, VW_StoricoBrani.PeriodoDal, " & _
                    "VW_StoricoBrani.PeriodoAl, VW_StoricoBrani.CodLabelCopy, LabelCopy.Titolo, VW_StoricoBrani.ISRC" & vbNewLine & _
                    "FROM VW_StoricoBrani INNER JOIN LabelCopy ON VW_StoricoBrani.CodLabelCopy = LabelCopy.CodLabelCopy" & vbNewLine & _
                    "ORDER BY LabelCopy.Titolo, VW_StoricoBrani.PeriodoDal")

        CallVisualizzaReport("ElencoBrani", PercorsoReports & "\B_ElencoBrani.flxr", SQL, "Dettaglio Brano")

    End Sub

#End Region

#End Region

End Class
