' Shows the details of one server call picked by its session code. The constructor calls
' AggiornaDati, which reads the call row, fills the fields and colours the status, and sets which
' buttons the user sees. It then fills the monitor table for the database named in the row. split
' turns the packed lists and parameter string into readable text for the detail box. The click
' handlers read cs, param and idUtenteChiamata, which are set while loading, to download a file or
' to remove or cancel the call.
Imports APWUtility.Utilità
Imports RenvoLin.UtilDatabase
Imports System.Text.RegularExpressions

Public Class frmLogDettaglio
    Private cs As Guid
    Private param As String
    Private idUtenteChiamata As Integer
    Sub New(codSessione As Guid)
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        cs = codSessione
        If IsNothing(codSessione) Then
            Close()
            Exit Sub
        End If
        AggiornaDati(codSessione)
    End Sub

    ''' <summary>
    ''' Reads the call row for the session code; if no row comes back the form closes and nothing
    ''' below runs.
    ''' </summary>
    Private Sub AggiornaDati(codSessione As Guid)
        Dim s As New APWGENDataSetTableAdapters.vw_Y_ChiamateServerTableAdapter
        Dim dbTab As String

        s.Connection.ConnectionString = G_ConstVar.connectionString
        Dim d As New APWGENDataSet.vw_Y_ChiamateServerDataTable

        d = s.GetDataByCodSessione(codSessione)
        If d.Rows.Count > 0 Then
            lblAttivita.Text = Nz(d.Rows(0)("Attivita"), "", True)
            idUtenteChiamata = Nz(d.Rows(0)("IDutente"), 0, True)
            txtCodiceSessione.Text = codSessione.ToString
            txtNomeUtente.Text = Nz(d.Rows(0)("UserName"), "", True)
            txtDataIn.Text = Nz(d.Rows(0)("Data_In"), "", True)
            txtDataOut.Text = Nz(d.Rows(0)("Data_Out"), "", True)
            txtStato.Text = Nz(d.Rows(0)("TStato"), "", True)
            txtDB.Text = Nz(d.Rows(0)("DB"), "", True)
            txtcodStato.Text = Nz(d.Rows(0)("Stato"), "", True)
            param = Nz(d.Rows(0)("Parametri"), "", True)

            ' The three raw columns go through split, so empty columns add no heading to the
            ' detail text.
            txtDettaglio.Text = Nz(split(Nz(d.Rows(0)("ElencoErog"), "", True), Nz(d.Rows(0)("ElencoPerc"), "", True), Nz(d.Rows(0)("Parametri"), "", True)), "", True)

            ' Status 2000 is green, 1000 or 0 is yellow, and any other code, including an empty
            ' one, is red.
            Select Case txtcodStato.Text
                Case "2000"
                    txtcodStato.BackColor = Color.LightGreen
                Case "1000", "0"
                    txtcodStato.BackColor = Color.Yellow
                Case Else
                    txtcodStato.BackColor = Color.IndianRed
            End Select
        Else
            Close()
            Exit Sub
        End If

        ' The download button appears only when the parameter string contains DESTINAZIONE=
        ' somewhere.
        If Regex.IsMatch(param, ".*DESTINAZIONE=.*") Then
            btnScarica.Visible = True
        Else
            btnScarica.Visible = False
        End If

        ' User ID 0 and the user who made the call can see the removal button; for anyone else it
        ' keeps its designer state.
        If G_ConstVar.Utente.IDutente = 0 Then
            btnRimuoviAttività.Enabled = True
            btnRimuoviAttività.Visible = True
        ElseIf idUtenteChiamata = G_ConstVar.Utente.IDutente Then
            btnRimuoviAttività.Enabled = True
            btnRimuoviAttività.Visible = True
        End If

        ' Turns the DB label into the database name for the monitor query; an unknown label leaves
        ' an empty string.
        dbTab = ""
        Select Case Nz(d.Rows(0)("DB"), "", True)
            Case "CORRENTE"
                dbTab = "APWCORRENTE"
            Case "CU/770"
                dbTab = "APWCUD"
            Case "TEMPORANEO"
                dbTab = "APWTMP"
            Case "STORICO"
                dbTab = "APWSTORICO"
        End Select
        Vw_Y_MonitorAllTableAdapter.Connection.ConnectionString = G_ConstVar.connectionString
        Vw_Y_MonitorAllTableAdapter.FillByCodSessioneDB(APWGENDataSet2.vw_Y_MonitorAll, codSessione, dbTab)
    End Sub
    ''' <summary>
    ''' Each list is a run of fixed-width codes. For example, with dimensioneErog of 5 and a
    ''' 15-character elencoErog, the loop runs i = 1 to 3 and builds "Eroganti:", a new line, then a
    ''' tab and e1 - e2 - e3.
    ''' </summary>
    Public Function split(elencoErog As String, Optional elencoPerc As String = "", Optional parametri As String = "")
        Dim RET As String = ""

        Dim elemento As String = ""
        If elencoErog.Length > 0 Then
            RET = RET & "Eroganti: " & vbCrLf

            For i = 1 To Len(elencoErog) / dimensioneErog Step 1
                elemento = Mid(elencoErog, (i - 1) * dimensioneErog + 1, dimensioneErog)
                If i = 1 Then
                    RET = RET & vbTab & elemento
                Else
                    RET = RET & " - " & elemento
                End If
            Next
            RET = RET & vbCrLf
        End If

        If elencoPerc.Length > 0 Then
            RET = RET & "Percipienti: " & vbCrLf

            For i = 1 To Len(elencoPerc) / dimensionePerc Step 1
                elemento = Mid(elencoPerc, (i - 1) * dimensionePerc + 1, dimensionePerc)
                If i = 1 Then
                    RET = RET & vbTab & elemento
                Else
                    RET = RET & " - " & elemento
                End If
            Next
            RET = RET & vbCrLf
        End If

        If parametri.Length > 0 Then

            RET = RET & "Parametri: " & vbCrLf

            Dim coppie() As String
            ' Parameters are &-separated key=value pairs; each pair gets its own tabbed line with
            ' spaces around the equals sign.
            coppie = parametri.Split("&")

            For Each chiaveValore In coppie
                RET = RET & vbTab & chiaveValore.Replace("=", " = ") & vbCrLf
            Next
            RET = RET & vbCrLf
        End If


                Return RET

    End Function

    ''' <summary>
    ''' Sends the session code and the raw parameter string loaded by AggiornaDati.
    ''' </summary>
    Private Sub btnScarica_Click(sender As Object, e As EventArgs) Handles btnScarica.Click
        SalvataggioFile(cs, param, "")
    End Sub

    Private Sub btnRimuoviAttività_Click(sender As Object, e As EventArgs) Handles btnRimuoviAttività.Click
        Dim dbAttivita = Me.txtDB.Text

        ' Checks the same rule as AggiornaDati again, so only the caller or user 0 can act.
        If idUtenteChiamata = G_ConstVar.Utente.IDutente Or G_ConstVar.Utente.IDutente = 0 Then
            Dim sqlWhere As String
            Dim msg As String

            If txtcodStato.Text = "1000" Then
                msg = "Attenzione, stai cercando di eliminare un'attività non ancora eseguita, confermi l'operazione?"
            Else
                msg = "Si conferma l'eliminazione dell'attività?"
            End If

            ' Same label mapping as in AggiornaDati, but an unknown label keeps its original text
            ' for the event log.
            If dbAttivita = "CORRENTE" Then
                dbAttivita = "APWCORRENTE"
            ElseIf dbAttivita = "CU/770" Then
                dbAttivita = "APWCUD"
            ElseIf dbAttivita = "TEMPORANEO" Then
                dbAttivita = "APWTMP"
            ElseIf dbAttivita = "STORICO" Then
                dbAttivita = "APWSTORICO"
            End If

            If MsgBoxResult.Yes = MsgBox(msg, MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Eliminazione attività corrente") Then
                ' User 0 can always delete. Other users delete only calls whose status is not
                ' 1000; for a status-1000 call they only set its status to 1.
                If txtcodStato.Text <> "1000" Or G_ConstVar.Utente.IDutente = 0 Then
                    If G_ConstVar.Utente.IDutente = 0 Then
                        ' This closes the quoted session code and adds a flag, giving EXECUTE
                        ' DE_ChiamateServer '<guid>', 1 for user 0 and , 0 for others.
                        sqlWhere = "', 1"
                    Else
                        sqlWhere = "', 0"
                    End If
                    EseguiSQL("EXECUTE DE_ChiamateServer '" & cs.ToString & sqlWhere, G_ConstVar.connectionString, "")
                    ' Event 550 records the activity, the session code, the insert date and the
                    ' status before removal.
                    RegistraEvento(550, -1, -1, "Eliminazione dell'attività: " & lblAttivita.Text, "CodiceSessione: " & txtCodiceSessione.Text & vbCrLf &
                                   "Inserita il: " & txtDataIn.Text & vbCrLf &
                                   "Stato Pre-Eliminazione: " & txtStato.Text, False, Nothing, dbAttivita)

                    Close()
                ElseIf txtcodStato.Text = "1000" Then
                    ' The form stays open after this update, unlike the delete path above, which
                    ' closes it.
                    EseguiSQL("UPDATE Y_ChiamateServer SET Stato = 1, DataStato = GETDATE() WHERE CodiceSessione = '" & cs.ToString & "'", G_ConstVar.connectionString, "")
                    RegistraEvento(550, -1, -1, "Annullamento attività: " & lblAttivita.Text, "CodiceSessione: " & txtCodiceSessione.Text & vbCrLf &
                                   "Inserita il: " & txtDataIn.Text & vbCrLf &
                                   "Stato Pre-Eliminazione: " & txtStato.Text, False, Nothing, dbAttivita)

                End If

            End If




        End If
    End Sub
End Class
