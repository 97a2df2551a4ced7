' Windows form that adds or edits one GF_AttivitaSvolte row through GFAttivitaSvolteBindingSource
' and GF_AttivitaSvolteTableAdapter. The parameterless constructor starts a blank row with AddNew,
' while the ID constructor loads an existing row with FillByID; both first call Inizializzaform to
' fill the lookup tables and the month list. Picking a provider and an activity calls
' aggiornaForm, which shows the activity's standard price and the price-list price. btnSalva_Click
' runs salva, which validates the input, chooses a fallback price, writes the control values into
' the row and calls Update. It then either starts another row for the same provider or closes the
' form.
Option Explicit On
Imports APWUtility.Utilità
Imports APWUtility.Utilità.DateUtility
Public Class frmAddAttivitaSvolta
    ''' <summary>
    ''' Holds -1 in add mode and the edited row's ID otherwise; Load checks it to decide whether to
    ''' apply the new-row defaults.
    ''' </summary>
    Dim IDattSvolte As Integer
    ''' <summary>
    ''' Copied from the activity's IsPeriodo column in aggiornaForm and pushed into chkPeriodo.
    ''' </summary>
    Dim t_isPeriodo As Boolean
    Dim t_periodo As String
    Dim t_utente As String
    Dim t_dataIns As DateTime
    Sub New()
        ' Chiamata richiesta da Progettazione Windows.
        InitializeComponent()
        ' Impostare i valori predefiniti nell'area InitializeComponent().
        Inizializzaform()
        GF_AttivitaSvolteTableAdapter.Connection.ConnectionString = G_ConstVar.connectionString
        GFAttivitaSvolteBindingSource.AllowNew = True
        ' The new row is what the bound controls edit and what salva later writes into and sends
        ' with Update.
        GFAttivitaSvolteBindingSource.AddNew()

        'imposto default valore
        t_utente = G_ConstVar.Utente.Nome
        t_dataIns = Date.Now

        ' The -1 value makes frmAddAttivitaSvolta_Load take the new-row branch.
        IDattSvolte = -1
        Me.Text = "AGGIUNGI ATTIVITÀ SVOLTA"
        lblAttivita.Text = "Aggiungi un'attività svolta"
        btnResetta.Enabled = True

    End Sub
    Sub New(ByVal IDattivitaSvolta As Integer)
        ' Chiamata richiesta da Progettazione Windows.
        InitializeComponent()

        ' Impostare i valori predefiniti nell'area InitializeComponent().
        Inizializzaform()
        GF_AttivitaSvolteTableAdapter.Connection.ConnectionString = G_ConstVar.connectionString
        ' Loads only the requested row into the bound table, so the bindings show that row as
        ' current.
        GF_AttivitaSvolteTableAdapter.FillByID(Me.APWGEN_GF.GF_AttivitaSvolte, IDattivitaSvolta)
        IDattSvolte = IDattivitaSvolta
        Me.Text = "MODIFICA UN'ATTIVITÀ SVOLTA"
        lblAttivita.Text = "Modifica un'attività svolta"
        ' Reset is offered only when adding; in edit mode the button stays disabled.
        btnResetta.Enabled = False
    End Sub
    Private Sub Inizializzaform()

        Dim tempdate As New Date
        Dim first As New Date

        tempdate = Date.Now
        ' The month list starts at next month and counts back 49 times (0 To 48) in "MM/yyyy"
        ' form. AddMonths rolls the year, so when the current month is 12 the first entry is "01"
        ' of the following year.
        first = tempdate.AddMonths(1)
        Try
            A_UtentiTableAdapter.Connection.ConnectionString = G_ConstVar.connectionString
            A_UtentiTableAdapter.Fill(Me.APWGEN_GF.A_Utenti)

            GF_AttivitaTableAdapter1.Connection.ConnectionString = G_ConstVar.connectionString
            ErogantiDisponibiliTableAdapter1.Connection.ConnectionString = G_ConstVar.connectionString

            GF_AttivitaTableAdapter1.FillWithBlank(DataSet1.GF_Attivita)
            ' The provider list is filtered by the logged-in user's ID.
            ErogantiDisponibiliTableAdapter1.FillWithBlank(DataSet2.ErogantiDisponibili, G_ConstVar.Utente.IDutente)

            For h = 0 To 48
                cmbPeriodo.Items.Add(Format(first.Month, "00") & "/" & first.Year)
                first = first.AddMonths(-1)
            Next

            ' For non-admins the price and invoicing groups are moved off-screen to x = -500
            ' rather than hidden.
            If G_ConstVar.Utente.adminGAF = False Then
                Dim P As New Drawing.Point(-500, 0)
                groupPrezzo.Location = P
                groupFatturazione.Location = P
            End If
        Catch ex As Exception
            ' A load error is only shown as a message, and the form still opens with whatever was
            ' filled.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the activity by ID to set the period checkbox and the standard price, then looks up
    ''' the price-list row keyed by both activity and provider.
    ''' </summary>
    Private Sub aggiornaForm(ByVal t_idAttivita As Integer, ByVal t_codE As Integer)

        Dim tadat As New APWGEN_GFTableAdapters.GF_AttivitaTableAdapter
        Dim dt As New APWGEN_GF.GF_AttivitaDataTable
        Dim tadatlistino As New APWGEN_GFTableAdapters.GF_ListinoTableAdapter
        Dim dtlistino As New APWGEN_GF.GF_ListinoDataTable
        Try


            tadat.Connection.ConnectionString = G_ConstVar.connectionString
            dt = tadat.GetDataByID(t_idAttivita)
            t_isPeriodo = Nz(dt.Rows(0)("IsPeriodo"), False, True)


            ' Setting the checkbox fires chkPeriodo_CheckedChanged, which switches between the
            ' date picker and the month combo.
            chkPeriodo.Checked = t_isPeriodo

            tadatlistino.Connection.ConnectionString = G_ConstVar.connectionString
            dtlistino = tadatlistino.GetDataBy(t_idAttivita, t_codE)

            If dt.Rows.Count > 0 Then
                numPrezzoStandard.Value = Nz(dt.Rows(0)("Prezzo"), "", True)
            Else
                numPrezzoStandard.Value = ""
            End If
            ' When no price-list row exists the list price is left empty, and salva then falls
            ' back to the standard price.
            If dtlistino.Rows.Count > 0 Then
                numPrezzoListino.Value = Nz(dtlistino.Rows(0)("Prezzo"), "", True)
            Else
                numPrezzoListino.Value = ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
    Private Sub btnResetta_Click(sender As Object, e As EventArgs) Handles btnResetta.Click
        ' An already invoiced row may be reset only by an admin.
        If chkFatturato.Checked Then
            'editing su dati già fatturati
            'se l'utente è amministratore consentire il reset
            If G_ConstVar.Utente.adminGAF Then
                Resetta()
            Else
                MsgBox("Attenzione, l'attività in questione è già stata fatturata, se si desidera resettare l'attuale attività contattare l'amministratore", MsgBoxStyle.Critical)
            End If
        Else
            'se non è stata fatturata consentire il reset
            Resetta()
        End If
    End Sub

    ''' <summary>
    ''' With resettareErogante = False the provider is kept, so the user can enter several
    ''' activities in a row for the same provider.
    ''' </summary>
    Private Function Resetta(Optional resettareErogante As Boolean = True) As Boolean

        If resettareErogante Then cmbErogante.SelectedIndex = 0
        cmbAttivita.SelectedIndex = 0
        txtAttivita.Text = ""
        numQuantita.Value = 0
        chkPeriodo.Checked = False
        txtPeriodo.Text = ""
        ' The invoicing fields are cleared only for admins, because for other users those groups
        ' sit off-screen.
        If G_ConstVar.Utente.adminGAF Then
            chkFatturato.Checked = False
            txtNumeroFattura.Text = ""
            txtDataFattura.Text = ""
            numPrezzoApplicato.Value = Nothing
        End If
        txtNota.Text = ""

    End Function
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        'eseguo il salvataggio dell'inserimento
        Dim t_risposta As String
        Dim t_lstIndex As Integer
        t_risposta = salva()
        ' The provider index is saved so it can be selected again on the next new row.
        t_lstIndex = cmbErogante.SelectedIndex
        If t_risposta = "" Then
            'salvataggio eseguito
            If Me.Text = "AGGIUNGI ATTIVITÀ SVOLTA" Then
                Select Case MsgBox("I dati sono stati salvati correttamente, vuoi inserire altre attività per lo stesso erogante?", MsgBoxStyle.Information + MsgBoxStyle.YesNo)
                    Case MsgBoxResult.Yes
                        ' Mono's AddNew leaves Position on the saved row: moved to the new one.
                        GFAttivitaSvolteBindingSource.Position = GFAttivitaSvolteBindingSource.IndexOf(GFAttivitaSvolteBindingSource.AddNew())
                        ' The fields are cleared but the provider is kept; the user and date are
                        ' then set the same way Load sets them for a new row.
                        Resetta(False)
                        cmbUser.SelectedValue = G_ConstVar.Utente.IDutente
                        txtData.Text = Date.Now
                        cmbErogante.SelectedIndex = t_lstIndex

                    Case MsgBoxResult.No
                        Me.Close()

                End Select
            Else
                Me.Close()
            End If
        Else
            MsgBox("Attenzione, non è stato possibile salvare le modifiche apportate, sono presenti errori di inserimento dei dati." & vbCrLf & vbCrLf & t_risposta, MsgBoxStyle.Critical)
        End If
    End Sub
    ''' <summary>
    ''' Returns an empty string on success. Otherwise it returns the problems found, one per line,
    ''' each starting with "- ".
    ''' </summary>
    Private Function salva() As String
        Dim t_missingInfo As String = ""
        Dim t_error As Boolean = False
        'verifico che siano stati inseriti i dati obbligatori
        Try

            ' Index 0 counts as no provider chosen.
            If cmbErogante.SelectedIndex <= 0 Then t_missingInfo = "- Inserire erogante"
            If Trim(txtAttivita.Text) = "" Then t_missingInfo = t_missingInfo & vbCrLf & "- Inserire attività"
            If numQuantita.Text <= 0 Then t_missingInfo = t_missingInfo & vbCrLf & "- Inserire quantità"

            'data periodo
            If chkPeriodo.Checked = False Then
                'salvo la data inserita
                txtPeriodo.Text = dpData.Text
                'controllo sia una data
                If IsDate(txtPeriodo.Text) Then
                    'bene così
                    txtPeriodo.Text = CDate(txtPeriodo.Text)
                Else
                    t_missingInfo = t_missingInfo & vbCrLf & "- Inserire una data corretta"
                End If
            Else
                'salvo periodo inserito
                txtPeriodo.Text = cmbPeriodo.Text
                'controllo sia una data
                If IsDate(txtPeriodo.Text) Then
                    'bene così
                    txtPeriodo.Text = CDate(txtPeriodo.Text)
                    cmbPeriodo.Text = CDate(txtPeriodo.Text)
                Else
                    t_missingInfo = t_missingInfo & vbCrLf & "- Inserire un periodo corretto"
                End If
            End If

            'check sul prezzo inserito
            If IsNothing(numPrezzoApplicato.Value) Or numPrezzoApplicato.Text = "" Or Not IsNumeric(numPrezzoApplicato.Text) Then
                If IsNothing(numPrezzoListino.Value) Or numPrezzoListino.Text = "" Or Not IsNumeric(numPrezzoListino.Text) Then
                    numPrezzoApplicato.Value = numPrezzoStandard.Value
                Else
                    numPrezzoApplicato.Value = numPrezzoListino.Value
                End If

            End If

            ' A zero price must be confirmed; answering No sets t_error, so nothing is saved and
            ' the text at the final Else is returned.
            If numPrezzoApplicato.Value = 0 Then
                If MsgBoxResult.No = MsgBox("Attenzione, prezzo applicato pari a 0, vuoi confermare?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question) Then
                    t_error = True
                End If
            End If

            If t_missingInfo = "" And Not t_error Then
                'salvo le modifiche effettuate
                ' Mono's EndEdit does not pull the bound controls' values into the row as .NET's does: written here,
                ' but for a control still empty on an empty field (.NET pulls only the changed ones).
                For Each b As Binding In GFAttivitaSvolteBindingSource.CurrencyManager.Bindings
                    ' CallByName reads the bound property (for example Text) of each control by
                    ' name. Only the case where the row field is DBNull and the control shows an
                    ' empty value is skipped, so empty fields stay DBNull.
                    If Not (IsDBNull(GFAttivitaSvolteBindingSource.Current(b.BindingMemberInfo.BindingField)) AndAlso "" & CallByName(b.Control, b.PropertyName, CallType.Get) = "") Then b.WriteValue()
                Next
                ' EndEdit commits the current row, and Update then sends its insert or update to
                ' the database.
                GFAttivitaSvolteBindingSource.EndEdit()
                GF_AttivitaSvolteTableAdapter.Update(Me.APWGEN_GF.GF_AttivitaSvolte)
            ElseIf t_missingInfo <> "" Then
                MsgBox("Attenzione, non è stato possibile salvare le modifiche apportate, sono presenti errori di inserimento dei dati." & vbCrLf & vbCrLf & t_missingInfo, MsgBoxStyle.Critical)
            Else
                t_missingInfo = "- Prezzo applicato pari a 0 non confermato"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' An exception message becomes the return text only when no validation message is
            ' already present; either way a non-empty result tells the caller nothing was saved.
            If t_missingInfo = "" Then t_missingInfo = "- " & ex.Message
        End Try
        ' An empty string tells the caller that the data was saved.
        Return t_missingInfo
    End Function
    Private Sub cmbAttivita_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAttivita.SelectedIndexChanged
        ' Prices are looked up only when both combos hold a non-zero value. The same check sits in
        ' cmbErogante_SelectedIndexChanged, so changing either combo refreshes the prices.
        If cmbErogante.SelectedValue <> 0 And cmbAttivita.SelectedValue <> 0 Then
            aggiornaForm(cmbAttivita.SelectedValue, cmbErogante.SelectedValue)
        End If
        ' txtAttivita is the field salva validates; txtAttivita_TextChanged copies it back into
        ' the combo, so the two stay in step.
        txtAttivita.Text = cmbAttivita.Text
    End Sub

    Private Sub chkFatturato_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFatturato.CheckedChanged
        ' The invoice number and date can be edited only while the row is marked invoiced;
        ' unchecking clears the number and sets a fixed date text.
        txtNumeroFattura.Enabled = chkFatturato.Checked
        dateFattura.Enabled = chkFatturato.Checked
        If chkFatturato.Checked = False Then
            txtNumeroFattura.Text = ""
            txtDataFattura.Text = "01/01/1900"
        End If
    End Sub

    Private Sub chkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged
        ' Exactly one of the date picker and the month combo is visible at a time.
        dpData.Visible = Not chkPeriodo.Checked
        cmbPeriodo.Visible = chkPeriodo.Checked
    End Sub

    Private Sub cmbErogante_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbErogante.SelectedIndexChanged
        If cmbErogante.SelectedValue <> 0 And cmbAttivita.SelectedValue <> 0 Then
            aggiornaForm(cmbAttivita.SelectedValue, cmbErogante.SelectedValue)
        End If

    End Sub

    Private Sub frmAddAttivitaSvolta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IDattSvolte = -1 Then
            'nuova att
            cmbUser.SelectedValue = G_ConstVar.Utente.IDutente
            txtData.Text = Date.Today
            txtPeriodo.Text = Date.Today
            ' Index 1 is the current month, because index 0 of the list built in Inizializzaform
            ' is next month.
            cmbPeriodo.SelectedIndex = 1
        Else
            ' Mono fills the combos' lists after the bindings read the row: read it again.
            GFAttivitaSvolteBindingSource.ResetCurrentItem()
            dpData.Text = txtPeriodo.Text
            ' Substring(3) drops the leading "dd/" of a "dd/MM/yyyy" text, leaving the "MM/yyyy"
            ' form used by the month list.
            cmbPeriodo.Text = txtPeriodo.Text.Substring(3)
        End If

        ' A text longer than 7 characters is a full date rather than "MM/yyyy"; for period rows it
        ' is cut to the month form so it matches the combo.
        If chkPeriodo.Checked = True AndAlso txtPeriodo.Text.Length > 7 Then
            txtPeriodo.Text = txtPeriodo.Text.Substring(3)
            cmbPeriodo.Text = txtPeriodo.Text
        End If
    End Sub

    Private Sub dateFattura_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateFattura.ValueChanged
        If chkFatturato.Checked Then
            ' Keeps the first 10 characters, which is the date part when the picker shows
            ' "dd/MM/yyyy" followed by a time.
            txtDataFattura.Text = dateFattura.Text.Substring(0, 10)
        End If
    End Sub

    Private Sub dpData_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpData.ValueChanged

    End Sub

    Private Sub txtAttivita_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAttivita.TextChanged
        cmbAttivita.Text = txtAttivita.Text
    End Sub

End Class
