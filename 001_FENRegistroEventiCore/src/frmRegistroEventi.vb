' Shows a filterable log of application events read from SQL Server and lets administrators trim
' or empty it. Init stores the user, the product and the connection string, then shows the form.
' The connection string goes into the shared global used by PerformQuery, so Init must run before
' Load. Load fills the user and event combos and then calls CaricaDati. CaricaDati rebuilds the
' query from the current filters through CreaStringaRicerca, binds the grid, sizes the columns and
' updates the counter. Each filter control reloads the grid when it changes, and the button bar
' routes to detail, refresh, trim, clear and reset.
Imports RenvoLin
Imports FeniceUCCore

Public Class frmRegistroEventi
    ''' <summary>
    ''' Grid column indices follow the SELECT order in CreaStringaRicerca, starting at 1 because
    ''' column 0 is the grid's header column. Dett and Errore match the D and E flag columns.
    ''' </summary>
    Private Enum EColonne
        Data = 1
        Ora = 2
        Utente = 3
        Evento = 4
        Descrizione = 5
        IDRegistro = 6
        Dett = 7
        Errore = 8
        DB = 9
        Dettaglio = 10
    End Enum

    Private m_IDUtente As Integer
    Private m_IDProdotto As Integer
    Private m_AmministratoreRegistroEventi As Boolean
    ''' <summary>
    ''' Stays False while the combos are being bound, because setting DataSource raises
    ''' SelectedIndexChanged, and that would run a grid query before both combos hold data.
    ''' </summary>
    Private m_CaricaDati As Boolean = False
#Region "Inizializzazione"
    ''' <summary>
    ''' Builds a SQL Server connection string from its parts and always shows the form modelessly.
    ''' </summary>
    Public Sub Init(IDUtente As Integer, IDProdotto As Integer, Server As String, DB As String, UIDDB As String, PWDDB As String, Optional AmministratoreRegistroEventi As Boolean = False, Optional VisualizzaRicercaErog As Boolean = False)
        Try
            m_IDUtente = IDUtente
            m_IDProdotto = IDProdotto
            m_AmministratoreRegistroEventi = AmministratoreRegistroEventi
            ' GESTIONE LOGIN 
            GlobUID = UIDDB
            GlobPWD = PWDDB
            lblErog.Visible = VisualizzaRicercaErog
            txtErog.Visible = VisualizzaRicercaErog
            GlobConnString = "Data Source=" & Server & ";" & _
                             "Initial Catalog=" & DB & ";" & _
                              "User ID=" & GlobUID & ";" & _
                              "Password=" & GlobPWD & ";"

            Me.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Takes a ready connection string. By default it opens the form modally, and Dialog = False
    ''' shows it modelessly.
    ''' </summary>
    Public Sub Init(IDUtente As Integer, IDProdotto As Integer, connectionString As String, Optional AmministratoreRegistroEventi As Boolean = False, Optional VisualizzaRicercaErog As Boolean = False, Optional Dialog As Boolean = True)
        Try
            m_IDUtente = IDUtente
            m_IDProdotto = IDProdotto
            m_AmministratoreRegistroEventi = AmministratoreRegistroEventi
            lblErog.Visible = VisualizzaRicercaErog
            txtErog.Visible = VisualizzaRicercaErog
            GlobConnString = connectionString

            If Dialog Then
                Me.ShowDialog()
            Else
                Me.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmRegistroEventi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The trim (ARP) and clear (AD) buttons are invisible unless Init was given administrator
        ' rights, because Load reads m_AmministratoreRegistroEventi.
        Pulsantiera.Configura(New List(Of clsButtonProperty)({New clsButtonProperty(ucPulsantiera.Tasti.Esci, "", ucPulsantiera.StatoBottone.Attivo, My.Resources.Cancel24, String.Empty, "Chiude il registro"),
                                                              New clsButtonProperty(ucPulsantiera.Tasti.Dettaglio, "Dettaglio", ucPulsantiera.StatoBottone.Attivo, Nothing, String.Empty, "Visualizza il dettaglio dell'evento selezionato"),
                                                              New clsButtonProperty(ucPulsantiera.Tasti.Aggiorna, "Aggiorna", ucPulsantiera.StatoBottone.Attivo, Nothing, String.Empty, "Aggiorna il registro"),
                                   New clsButtonProperty(ucPulsantiera.Tasti.ARP, "Riduci Registro", IIf(m_AmministratoreRegistroEventi, ucPulsantiera.StatoBottone.Attivo, ucPulsantiera.StatoBottone.Invisibile), Nothing, String.Empty, "Riduce il contenuto del registro mantenendo gli eventi dell'ultimo anno"),
                                   New clsButtonProperty(ucPulsantiera.Tasti.AD, "Pulisci Registro", IIf(m_AmministratoreRegistroEventi, ucPulsantiera.StatoBottone.Attivo, ucPulsantiera.StatoBottone.Invisibile), Nothing, String.Empty, "Elimina il contenuto del registro"),
                                   New clsButtonProperty(ucPulsantiera.Tasti.AnnullaFiltri, "Annulla filtri", ucPulsantiera.StatoBottone.Attivo, Nothing, String.Empty, "Annulla i filtri impostati")}), 112, 0, 51)
        Try
            m_CaricaDati = False
            cmbUtente.DisplayMember = "Username"
            cmbUtente.ValueMember = "IDUtente"
            cmbUtente.DataSource = PerformQuery(CreaSQLComboUtenti)

            cmbEvento.DisplayMember = "Evento"
            cmbEvento.ValueMember = "IDEvento"
            cmbEvento.DataSource = PerformQuery(CreaSQLComboEventi)
            m_CaricaDati = True
            CaricaDati()

        Catch ex As Exception
            Dim objResult As New FeniceUCCore.frmMsgBox
            objResult.Init(ex.Message & " - in frmRegistroEventi_Load", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "", 0, 14, True, False, "", "", "", "", "")
        End Try
    End Sub

#End Region
    Private Sub ApriDettaglio()
        Dim iIDRegistro As String = ""
        Dim ColElenco As New Generic.List(Of Integer)


        ' Row 0 is the header; with no row selected the detail does not open.
        If Grid.RowSel > 0 Then
            iIDRegistro = Grid.GetData(Grid.RowSel, "IDRegistro").ToString
        End If
        If iIDRegistro = "" Then Exit Sub

        ' Collects the IDs of the visible data rows in grid order, skipping header row 0, so the
        ' detail form gets the list shown on screen.
        If Grid.Rows.Count > 0 Then
            For c As Integer = 1 To Grid.Rows.Count - 1
                If Grid.Rows(c).Visible Then
                    ColElenco.Add(Grid.GetData(c, "IDRegistro"))
                End If
            Next
        End If

        Dim Dettaglio As New frmRegistroEventiDettaglio
        ' Passes the query without ORDER BY together with the selected ID and the visible ID list.
        Dettaglio.Init(iIDRegistro, CreaStringaRicerca(""), ColElenco)

    End Sub

    Private Sub SetGrid()
        With Grid
            .Cols(EColonne.Data).Width = 70
            .Cols(EColonne.Ora).Width = 70
            .Cols(EColonne.Utente).Width = 100
            .Cols(EColonne.Evento).Width = 300
            .Cols(EColonne.Dett).Width = 25
            .Cols(EColonne.Errore).Width = 25
            .Cols(EColonne.DB).Width = 25
            ' The fixed widths add up to 615, so Descrizione gets the rest less 20 more. Example:
            ' grid width 1000 and header column 20 give 1000 - 20 - 635 = 345.
            .Cols(EColonne.Descrizione).Width = Grid.Width - .Cols(0).WidthDisplay - 635

        End With
    End Sub
    Private Sub CaricaDati()
        Me.Cursor = Cursors.WaitCursor
        Try
            If m_CaricaDati Then


                ' Orders by descending IDRegistro so the newest events come first.
                Grid.DataSource = PerformQuery(CreaStringaRicerca("IDRegistro DESC"))
                ' IDRegistro and Dettaglio stay in the data for ApriDettaglio and the detail form
                ' but are hidden in the grid.
                Grid.Cols("IDRegistro").Visible = False
                Grid.Cols("Dettaglio").Visible = False
                SetGrid()
                NumeroEventi()

            End If

        Catch ex As Exception
            Dim objResult As New FeniceUCCore.frmMsgBox
            objResult.Init(ex.Message & " - in CaricaDati", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "", 0, 14, True, False, "", "", "", "", "")
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    Private Function CreaSQLComboUtenti() As String
        Dim SQL As String

        ' The blank row with ID 0 sorts first because '' comes before any name, so index 0 means
        ' "no user". CreaStringaRicerca treats any value not above 0 as no filter.
        SQL = "SELECT        0 AS IdUtente, '' AS UserName
                 UNION ALL
                 SELECT        IdUtente, UserName
                 FROM          vw_Utenti
                 ORDER BY UserName"
        Return SQL
    End Function
    Private Function CreaSQLComboEventi() As String
        Dim SQL As String

        ' The blank row has ID -1, and the WHERE drops events with an empty name, so the blank row
        ' is the only one sorting first.
        SQL = "SELECT     '' as Evento, -1 as IDevento
                 UNION ALL
                 SELECT     Evento, IDevento
                 FROM       E_Eventi
                 WHERE      ISNULL(Evento,'') <> ''
                 ORDER BY Evento"
        Return SQL
    End Function
    Private Function CreaStringaRicerca(Optional OrderBy As String = "") As String
        Dim stringa_di_ricerca As String = String.Empty
        Try


            ' Style 103 gives dd/mm/yyyy and style 108 gives hh:mi:ss.
            stringa_di_ricerca = " SELECT CONVERT(nvarchar,Data,103) AS DATA,"
            stringa_di_ricerca &= " CONVERT(nvarchar,Data,108) AS ORA,"
            stringa_di_ricerca &= " CASE IDUtente WHEN 0 THEN 'administrator' ELSE isnull(Username,'Sconosciuto') END AS UTENTE,"
            stringa_di_ricerca &= " EVENTO,"
            stringa_di_ricerca &= " DESCRIZIONE,"
            stringa_di_ricerca &= " IDRegistro,"
            ' The flag is 'D' when Dettaglio has at least one character, and empty when it is null
            ' or empty.
            stringa_di_ricerca &= " CASE ISNULL(SUBSTRING(Dettaglio,1,1), '') WHEN '' THEN '' ELSE 'D' END as D,"
            stringa_di_ricerca &= " CASE ISNULL(Errore, 0) WHEN 1 THEN 'E' ELSE '' END as E,"
            ' DB code 0 or null shows as empty, 1 as T, 2 as C and anything else as X.
            stringa_di_ricerca &= " CASE ISNULL(DB, 0) WHEN 0 THEN '' WHEN 1 THEN 'T' WHEN 2 THEN 'C' ELSE 'X' END AS DB, "
            stringa_di_ricerca &= " Dettaglio"
            stringa_di_ricerca &= " FROM rs_RegEventi "

            stringa_di_ricerca &= " WHERE IDApplicazione = " & m_IDProdotto

            If Me.DTPicker.Text <> String.Empty Then
                ' Covers the whole chosen day, from 00:00:00 to 23:59:59.
                stringa_di_ricerca &= " AND Data BETWEEN '" & Format(DTPicker.Value, "dd/MM/yyyy") & " 00:00:00' AND '" & Format(DTPicker.Value, "dd/MM/yyyy") & " 23:59:59'"
            End If
            ' Only administrators can pick a user. Everyone else always sees only their own
            ' events, whatever the combo shows.
            If m_AmministratoreRegistroEventi Then
                If cmbUtente.SelectedValue > 0 Then
                    stringa_di_ricerca &= " AND IDUtente = " & cmbUtente.SelectedValue
                End If

            Else

                stringa_di_ricerca &= " AND IDUtente = " & m_IDUtente ' utente loggato
            End If

            If Nz(cmbEvento.SelectedValue, 0) > 0 Then
                stringa_di_ricerca &= " AND IDEvento = " & cmbEvento.SelectedValue
            End If
            If chkEscludiMinori.Checked Then
                ' Drops event IDs 1 and 2.
                stringa_di_ricerca &= " AND IDEvento NOT IN (1, 2)"
            End If

            If txtErog.Text <> String.Empty And txtErog.Text <> "0" Then
                ' Matches the zero-padded codes inside the description. Example: Erog 7 and Perc
                ' 42 give LIKE '%Erogante: 007 - Percipiente: 00042%'.
                stringa_di_ricerca &= " AND Descrizione LIKE '%Erogante: " & Format(CInt(txtErog.Text), "000")
                ' The percipient part is added only while txtPerc is visible, so a value left in a
                ' hidden box is ignored.
                If txtPerc.Text <> String.Empty And txtPerc.Text <> "0" And txtPerc.Visible Then
                    stringa_di_ricerca &= " - Percipiente: " & Format(CInt(txtPerc.Text), "00000")
                End If
                stringa_di_ricerca &= "%'"
            End If

            If OrderBy <> String.Empty Then
                stringa_di_ricerca &= " ORDER BY " & OrderBy
            End If
        Catch ex As Exception
            Dim objResult As New FeniceUCCore.frmMsgBox
            objResult.Init(ex.Message & " - in CreaStringaRicerca", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "", 0, 14, True, False, "", "", "", "", "")

        End Try

        Return stringa_di_ricerca

    End Function
    ''' <summary>
    ''' Shared, and it opens a new connection from GlobConnString on each call. Fill opens and
    ''' closes the connection itself, and a query with no rows gives an empty table.
    ''' </summary>
    Public Shared Function PerformQuery(ByVal SQLText As String) As DataTable
        Dim dt As New DataTable
        Using connection As New System.Data.SqlClient.SqlConnection(GlobConnString)
            Using adapter As New System.Data.SqlClient.SqlDataAdapter(SQLText, connection)
                adapter.Fill(dt)
            End Using

        End Using
        Return dt
    End Function

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Dim objResult As New FeniceUCCore.frmMsgBox
        Select Case Tasto
            Case ucPulsantiera.Tasti.Esci
                Me.Close()

            Case ucPulsantiera.Tasti.Dettaglio
                ApriDettaglio()
            Case ucPulsantiera.Tasti.Aggiorna
                CaricaDati()

            Case ucPulsantiera.Tasti.ARP
                If MsgBoxResult.Yes = objResult.Init("Si conferma la riduzione del contenuto del registro eventi?" & vbNewLine &
                                         "Verrà mantenuto il log dell'ultimo anno.", Microsoft.VisualBasic.MsgBoxStyle.YesNo Or Microsoft.VisualBasic.MsgBoxStyle.Question Or Microsoft.VisualBasic.MsgBoxStyle.DefaultButton2, "", 0, 14, True, False, "", "", "", "", "") Then

                    ' Deletes rows older than 365 days before today, records the trim as an event,
                    ' then reloads the grid.
                    EseguiSQL("DELETE FROM E_RegistroEventi WHERE Data < '" & Format(Today.AddDays(-365), "dd/MM/yyyy") & "'", GlobConnString, "")
                    RegistraEvento(E_Eventi.Reg_RiduciRegEve, GlobConnString, m_IDUtente, m_IDProdotto, "", "", False, "", 0, 0, "")
                    CaricaDati()

                Else
                    Exit Sub
                End If

            Case ucPulsantiera.Tasti.AD

                If MsgBoxResult.Yes = objResult.Init("Si conferma l'eliminazione del contenuto del registro eventi?",
                                                    Microsoft.VisualBasic.MsgBoxStyle.YesNo Or Microsoft.VisualBasic.MsgBoxStyle.Question Or Microsoft.VisualBasic.MsgBoxStyle.DefaultButton2, "", 0, 14, True, False, "", "", "", "", "") Then
                    ' Deletes every row of the table, then records the clearing and reloads.
                    EseguiSQL("DELETE FROM E_RegistroEventi", GlobConnString, "")
                    RegistraEvento(E_Eventi.Reg_PulisciRegEve, GlobConnString, m_IDUtente, m_IDProdotto, "", "", False, "", 0, 0, "")
                    CaricaDati()
                End If
            Case ucPulsantiera.Tasti.AnnullaFiltri
                AnnullaFiltri()
        End Select
    End Sub

    Private Sub TxtErog_Validated(sender As Object, e As EventArgs) Handles txtErog.Validated
        ' The percipient field appears only once an erog code other than 0 is entered.
        txtPerc.Visible = txtErog.Text <> String.Empty And txtErog.Text <> "0"
        lblPerc.Visible = txtErog.Text <> String.Empty And txtErog.Text <> "0"

        CaricaDati()
    End Sub

    ''' <summary>
    ''' One handler reloads the grid for every filter control except txtErog, which has its own
    ''' handler because it also toggles the percipient field.
    ''' </summary>
    Private Sub CmbUtente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUtente.SelectedIndexChanged, txtPerc.Validated, chkEscludiMinori.CheckedChanged, cmbEvento.SelectedIndexChanged, DTPicker.ValueChanged
        CaricaDati()
    End Sub
    Private Sub AnnullaFiltri()
        DTPicker.Value = Nothing
        ' Index 0 is the blank entry of each combo. When the selection changes,
        ' SelectedIndexChanged reloads the grid through the shared handler.
        cmbUtente.SelectedIndex = 0
        cmbEvento.SelectedIndex = 0
        txtErog.Text = String.Empty
        txtPerc.Text = String.Empty
        chkEscludiMinori.Checked = False
    End Sub

    Private Sub frmRegistroEventi_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        SetGrid()
    End Sub

    Private Sub NumeroEventi()
        ' Rows.Count includes header row 0. Example: 25 events give 26 rows and "N. Eventi: 25".
        lblNRecord.Text = "N. Eventi: " & Grid.Rows.Count - 1
    End Sub
End Class
