' Shows an event log in a grid, filtered by date, user, event type, minor events and an optional
' Erogante/Percipiente code, and lets administrators shrink or empty the log. Init stores the
' caller's identity and a connection string in GlobConnString and shows the form. Load then fills
' the lookup tables and calls CaricaDati. Every filter change calls CaricaDati again, which runs
' the SELECT built by CreaStringaRicerca through PerformQuery. The toolbar buttons reach
' Pulsantiera_TastoPremuto, where deletions are confirmed, run, logged and followed by a reload.
Imports FeniceUC
Imports RenvoLin
Imports APWUtility
Imports System.Data.OleDb
Public Class frmRegistroEventi

    ''' <summary>
    ''' Used, with m_IDProdotto, only when writing the shrink or clear events to the log.
    ''' </summary>
    Private m_IDUtente As Integer
    ''' <summary>
    ''' Non-administrators see only rows whose Username equals this value.
    ''' </summary>
    Private m_NomeUtente As String
    Private m_IDProdotto As Integer
    ''' <summary>
    ''' Decides whether buttons 5 and 6 exist and whether the query is limited to the user's own
    ''' events.
    ''' </summary>
    Private m_AmministratoreRegistroEventi As Boolean

    ''' <summary>
    ''' Builds the connection string from server and database name. The fields must be set before
    ''' Me.Show, because Show raises Load, which reads m_AmministratoreRegistroEventi.
    ''' </summary>
    Public Sub Init(IDUtente As Integer, NomeUtente As String, IDProdotto As Integer, Server As String, DB As String, Optional AmministratoreRegistroEventi As Boolean = False, Optional VisualizzaRicercaErog As Boolean = False)

        ' salvo IDutente e NomeUtente per uso interno e su registro eventi
        m_IDUtente = IDUtente
        m_NomeUtente = NomeUtente
        m_IDProdotto = IDProdotto
        m_AmministratoreRegistroEventi = AmministratoreRegistroEventi

        ' Only the Erogante box is shown here; the Percipiente box appears later, from
        ' txtErog_Validated.
        lblErog.Visible = VisualizzaRicercaErog
        txtErog.Visible = VisualizzaRicercaErog

        ' imposto la stringa di connessione per il database
        GlobConnString = "Data Source=" & Server &
                ";Initial Catalog=" & DB &
                ";User ID=<utente>;Password=<password>;"

        ' mostro la form
        Me.Show()

    End Sub

    ''' <summary>
    ''' Same as the other overload, but the connection string is used exactly as given.
    ''' </summary>
    Public Sub Init(IDUtente As Integer, NomeUtente As String, IDProdotto As Integer, connectionString As String, Optional AmministratoreRegistroEventi As Boolean = False, Optional VisualizzaRicercaErog As Boolean = False)

        ' salvo IDutente e NomeUtente per uso interno e su registro eventi
        m_IDUtente = IDUtente
        m_NomeUtente = NomeUtente
        m_IDProdotto = IDProdotto
        m_AmministratoreRegistroEventi = AmministratoreRegistroEventi

        lblErog.Visible = VisualizzaRicercaErog
        txtErog.Visible = VisualizzaRicercaErog

        ' imposto la stringa di connessione per il database
        GlobConnString = connectionString

        ' mostro la form
        Me.Show()

    End Sub

    Private Sub frmRegistroEventi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        With Pulsantiera
            ' The six buttons are numbered 1 to 6 in the order of these arrays, matching the Case
            ' values in Pulsantiera_TastoPremuto. Button 3 is hidden, and buttons 5 and 6 are
            ' hidden for non-administrators.
            .Init({"",
                   "Dettaglio",
                   "",
                   "Aggiorna",
                   "Riduci Registro",
                   "Pulisci Registro"},
                  {ucPulsantiera.StatoBottone.Disabilitato,
                   ucPulsantiera.StatoBottone.Disabilitato,
                   ucPulsantiera.StatoBottone.Nascosto,
                   ucPulsantiera.StatoBottone.Disabilitato,
                   IIf(m_AmministratoreRegistroEventi, ucPulsantiera.StatoBottone.Disabilitato, ucPulsantiera.StatoBottone.Nascosto),
                   IIf(m_AmministratoreRegistroEventi, ucPulsantiera.StatoBottone.Disabilitato, ucPulsantiera.StatoBottone.Nascosto)},
                  {My.Resources.Cancel24},
                  {"Chiude il registro",
                   "Visualizza il dettaglio dell'evento selezionato",
                   "",
                   "Aggiorna il registro",
                   "Riduce il contenuto del registro",
                   "Elimina il contenuto del registro"},
                  {"",
                   "",
                   "",
                   "",
                   "",
                   ""},
                  91, 0, 51)

        End With

        ' Each adapter gets GlobConnString before its Fill, so the data comes from the database
        ' chosen in Init.
        Try

            ' imposto le stringhe di connessione prima di caricare i dati
            E_EventiTableAdapter1.Connection.ConnectionString = GlobConnString
            E_EventiTableAdapter1.Fill(DataSet3.E_Eventi)
            Vw_UtentiTableAdapter.Connection.ConnectionString = GlobConnString
            Vw_UtentiTableAdapter.Fill(DataSet3.vw_Utenti)

            ' carico i dati
            CaricaDati()

        Catch ex As Exception
            With New frmMsgBox
                .Init(ex.Message & " - in frmRegistroEventi_Load", MsgBoxStyle.Exclamation, "", False, 16, True)
            End With
        End Try

    End Sub

    Private Sub ApriDettaglio()

        ' Stays empty when no data row is selected; row 0 is skipped in both checks below.
        Dim IDRegistro As String = ""
        Dim ListaIDRegistro As New List(Of Integer)

        If Grid.RowSel > 0 Then
            IDRegistro = Grid.GetData(Grid.RowSel, "IDRegistro").ToString
        End If

        If Grid.Rows.Count > 0 Then
            ' Collects the IDs of the visible rows in grid order, starting at 1.
            For i = 1 To Grid.Rows.Count - 1
                If Grid.Rows(i).Visible = True Then
                    ListaIDRegistro.Add(Grid.GetData(i, "IDRegistro"))
                End If
            Next
        End If

        With New frmRegistroEventiDettaglio
            ' CreaStringaRicerca is called again here, so the detail form gets the SQL for the
            ' filters as they are now.
            .Init(IDRegistro, CreaStringaRicerca, ListaIDRegistro)
        End With

    End Sub

    Private Sub CaricaDati()

        Cursor = Cursors.WaitCursor

        Try

            Dim SQLRicerca As String = CreaStringaRicerca()
            ' An empty string means the builder failed and has already shown its error, so the
            ' grid keeps its old content.
            If SQLRicerca = "" Then Exit Try
            Grid.DataSource = PerformQuery(SQLRicerca)

            ' IDRegistro and Dettaglio stay in the data for ApriDettaglio but are not shown. D
            ' already marks rows that have details.
            Grid.Cols("IDRegistro").Visible = False
            Grid.Cols("Dettaglio").Visible = False

        Catch ex As Exception
            With New frmMsgBox
                .Init(ex.Message & " - in CaricaDati", MsgBoxStyle.Exclamation, "", False, 16, True)
            End With
        End Try

        ' Placed after the Try, so the cursor is reset even when loading fails.
        Cursor = Cursors.Default

    End Sub

    Private Function CreaStringaRicerca() As String

        Dim SQLText As String = ""

        Try

            ' Styles 103 and 108 split Data into dd/mm/yyyy and hh:mm:ss text. The flag columns
            ' reduce fields to one letter: D when Dettaglio has a first character, E when Errore =
            ' 1, and T, C or X for DB values 1, 2 or anything else. WHERE 1 = 1 lets every filter
            ' below start with AND.
            SQLText = " SELECT convert(nvarchar,Data,103) as Data,"
            SQLText &= " convert(nvarchar,Data,108) as Ora,"
            SQLText &= " case IDUtente when 0 then 'administrator' else isnull(Username,'Sconosciuto') end as Utente,"
            SQLText &= " Evento,"
            SQLText &= " Descrizione,"
            SQLText &= " IDRegistro,"
            SQLText &= " case isnull(SUBSTRING(Dettaglio,1,1),'') when '' then '' else 'D' end as D,"
            SQLText &= " case isnull(Errore,0) when 1 then 'E' else '' end as E,"
            SQLText &= " case isnull(DB,0) when 0 then '' when 1 then 'T' when 2 then 'C' else 'X' end AS DB, "
            SQLText &= " Dettaglio"
            SQLText &= " FROM rs_RegEventi WHERE 1 = 1 "

            ' Filtro per data
            If DTPicker.Text <> "" Then
                ' For a chosen day D this gives Data >= D AND Data < D+1, both as yyyyMMdd, which
                ' covers every time of that day.
                SQLText &= " AND Data >= '" & Format(DTPicker.Value, "yyyyMMdd") & "' AND Data < '" & Format(CDate(DTPicker.Value).AddDays(1), "yyyyMMdd") & "'"
            End If

            ' Filtro per Utente
            If cmbUtente.SelectedValue > 0 Then
                ' A selected value of 0 or less means no user filter.
                SQLText &= " AND IDUtente = " & cmbUtente.SelectedValue
            End If

            ' Filtro per Evento
            If Nz(cmbEvento.SelectedValue, 0, True) > 0 Then
                SQLText &= " AND IDEvento = " & cmbEvento.SelectedValue
            End If

            ' Filtro per escludere eventi minori
            If chkEscludiMinori.Checked = True Then
                SQLText &= " AND IDEvento NOT IN (1, 2)"
            End If

            ' Filtro per utente: chi non è amministratore vede solo i propri eventi
            If m_AmministratoreRegistroEventi = False Then
                ' Quotes are doubled, so a name containing ' becomes '' inside the SQL literal.
                SQLText &= " AND Username = '" & Replace(m_NomeUtente, "'", "''") & "'"
            End If

            'Filtro per Erogante/Percipiente
            If txtErog.Text <> "" And txtErog.Text <> "0" Then
                ' Codes are zero-padded to the width in the log text. Erogante 7 and Percipiente
                ' 42 give LIKE '%Erogante: 007 - Percipiente: 00042%'. Text that is not a number
                ' makes CInt throw, which the Catch turns into an empty string.
                SQLText &= " AND Descrizione LIKE '%Erogante: " & Format(CInt(txtErog.Text), "000")
                ' The Percipiente part is added only while its box is visible, which
                ' txtErog_Validated allows only for a nonzero Erogante.
                If txtPerc.Text <> "" And txtPerc.Text <> "0" And txtPerc.Visible = True Then
                    SQLText &= " - Percipiente: " & Format(CInt(txtPerc.Text), "00000")
                End If
                SQLText &= "%'"
            End If

            ' Ordinamento per data e ora (ID successivo) desc
            SQLText &= " ORDER BY IDRegistro DESC"

        Catch ex As Exception
            With New frmMsgBox
                .Init(ex.Message & " - in CreaStringaRicerca", MsgBoxStyle.Exclamation, "", False, 16, True)
            End With
            SQLText = ""
        End Try

        ' On an exception an empty text is returned, so no partly built query is executed.
        Return SQLText


    End Function

    Public Function PerformQuery(ByVal SQLText As String) As DataTable

        ' GlobConnString carries no provider: the SQL goes through SqlClient.
        Dim connection As New SqlClient.SqlConnection(GlobConnString)
        Dim adapter As New SqlClient.SqlDataAdapter(SQLText, connection)
        Dim dt As New DataTable

        ' Fill opens and closes the connection itself. The Using blocks dispose both objects, and
        ' exceptions pass up to CaricaDati's Catch.
        Using connection
            Using adapter
                adapter.Fill(dt)
            End Using
        End Using

        Return dt

    End Function

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto

        Dim SQLText As String

        ' One message box object is created for every button, but only cases 5 and 6 use it to get
        ' a Yes/No answer. DefaultButton2 makes No the default.
        With New frmMsgBox

            Select Case Tasto

                Case 1 ' chiudi
                    Close()

                Case 2 ' dettaglio
                    ApriDettaglio()

                Case 4 ' aggiorna
                    CaricaDati()

                Case 5 ' riduci registro
                    If MsgBoxResult.Yes = .Init("Si conferma la riduzione del contenuto del registro eventi?" &
                                                Chr(13) & Chr(10) &
                                                "Verrà mantenuto il log dell'ultimo anno.",
                                                MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "", False, 16, True) Then

                        ' Keeps the last 365 days counted back from today. Rows dated before that
                        ' day are deleted.
                        SQLText = "DELETE FROM E_RegistroEventi WHERE Data < '" & Format(Today.AddDays(-365), "yyyyMMdd") & "'"
                        UtilDatabase.EseguiSQL(SQLText, GlobConnString, "")

                        ' scrivo su registro eventi (evento 52 = eliminazione storico log)
                        Call RegistroEventi.RegistraEvento(RegistroEventi.E_Eventi.Reg_RiduciRegEve, GlobConnString, m_IDUtente, m_IDProdotto, "", "", False, "", 0, 0, "")

                        ' The log event is written after the delete, so it survives the deletion
                        ' and appears in the reload.
                        CaricaDati()

                    End If

                Case 6 ' pulisci registro
                    If MsgBoxResult.Yes = .Init("Si conferma l'eliminazione del contenuto del registro eventi?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "", False, 16, True) Then

                        ' Removes every row. The RegistraEvento call that follows therefore leaves
                        ' exactly the clearing event as a trace.
                        SQLText = "DELETE FROM E_RegistroEventi"

                        UtilDatabase.EseguiSQL(SQLText, GlobConnString, "")

                        ' scrivo su registro eventi (evento 51 = eliminazione log)
                        Call RegistroEventi.RegistraEvento(RegistroEventi.E_Eventi.Reg_PulisciRegEve, GlobConnString, m_IDUtente, m_IDProdotto, "", "", False, "", 0, 0, "")

                        CaricaDati()

                    End If

            End Select

        End With

    End Sub

    Private Sub txtErog_Validated(sender As Object, e As EventArgs) Handles txtErog.Validated

        ' The Percipiente box and its label are shown only for a non-empty, nonzero Erogante. The
        ' grid is then reloaded so the filter takes effect.
        txtPerc.Visible = If(txtErog.Text <> "" And txtErog.Text <> "0", True, False)
        lblPerc.Visible = If(txtErog.Text <> "" And txtErog.Text <> "0", True, False)

        'Ricarico la griglia dopo la ricerca
        CaricaDati()

    End Sub


    Private Sub DTPicker_ValueChanged(sender As Object, e As EventArgs) Handles DTPicker.ValueChanged

        CaricaDati()

    End Sub

    Private Sub cmbUtente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUtente.SelectedIndexChanged

        CaricaDati()

    End Sub

    Private Sub cmbEvento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEvento.SelectedIndexChanged

        CaricaDati()

    End Sub

    Private Sub chkEscludiMinori_CheckedChanged(sender As Object, e As EventArgs) Handles chkEscludiMinori.CheckedChanged

        CaricaDati()

    End Sub

    Private Sub txtPerc_Validated(sender As Object, e As EventArgs) Handles txtPerc.Validated

        'Ricarico la griglia dopo la ricerca
        CaricaDati()

    End Sub

    Private Sub cmdAnnullaFiltri_Click(sender As Object, e As EventArgs) Handles cmdAnnullaFiltri.Click

        ' Index changes and the check box each raise their own events, which call CaricaDati. The
        ' text boxes reload only on Validated, so clearing them here does not by itself run the
        ' query again.
        DTPicker.Clear()

        cmbUtente.SelectedIndex = 0
        cmbEvento.SelectedIndex = 0
        txtErog.Text = ""
        txtPerc.Text = ""

        chkEscludiMinori.Checked = False

    End Sub
End Class
