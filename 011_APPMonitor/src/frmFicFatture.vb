' Builds one sales document from a set of performed activities for a single provider and uploads
' it to the Fatture in Cloud service. Load fills the bound activity grid, reads the provider's tax
' identifiers and looks that customer up on the service. It then loads VAT rates, payment methods,
' percentage surcharges and the fiscal profile into the form's controls. Changing the year or
' document type recomputes the allowed document and due dates. On upload, btnCaricaFattura_Click
' fills the shared fatturaV2, calls istanziaArticoli for lines and net total, then computes
' withholding, cassa, rivalsa, VAT and amount due, posts the document, and on HTTP OK marks the
' activities as invoiced.
Imports APWUtility.Utilità
Imports FattureInCloud
Imports RenvoLin
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid


Public Class frmFicFatture

    ''' <summary>
    ''' Activity IDs supplied by the caller, turned into the ",id1,id2," filter string for the grid
    ''' and grouped queries, and used one by one by AttivitaFatturate.
    ''' </summary>
    Private IDs As List(Of String)
    ''' <summary>
    ''' Provider code: filters the grid, the surcharge list and the G_AnaErog lookup, and keys the
    ''' saved payment-method preference.
    ''' </summary>
    Private CodE As Integer

    ''' <summary>
    ''' Reused across upload attempts; istanziaArticoli clears items_list and the upload clears
    ''' payments_list, so a retry does not accumulate lines or payments.
    ''' </summary>
    Private fatturaV2 As New DocumentoEmessoV2
    ''' <summary>
    ''' Holds the last line built; in single-line mode the upload reads its surcharged net_price as
    ''' amount_net.
    ''' </summary>
    Private articoloV2 As New ArticoloV2
    Private pagamentoV2 As New PagamentoV2
    ''' <summary>
    ''' Created in Load; impostaDate and the upload depend on it, so neither should run before Load
    ''' has assigned it.
    ''' </summary>
    Private fic As FattureInCloud.FattureInCloud
    ''' <summary>
    ''' Starts as an empty object and is replaced only when the customer is found on the service; if
    ''' it is not found, the upload button is hidden.
    ''' </summary>
    Private clienteV2 As New ClienteV2
    Private ClienteLimitatoV2 As New ClienteLimitatoV2

    ''' <summary>
    ''' Provider VAT number, name and fiscal code read from G_AnaErog; used for the customer lookup
    ''' and in the not-found message.
    ''' </summary>
    Private piva As String
    Private rags As String
    Private picf As String

    ''' <summary>
    ''' Price-list percentages for CodE, loaded in Load to fill cmbPerc; istanziaArticoli declares
    ''' its own local dt1 that shadows this field.
    ''' </summary>
    Private ta1 As APWGEN_GFTableAdapters.vw_GF_AttivitaListinoTableAdapter
    Private dt1 As APWGEN_GF.vw_GF_AttivitaListinoDataTable

    ''' <summary>
    ''' Built in Load as ",id1,id2,". For example, IDs {"5","9"} gives ",5,9,". The upload later
    ''' splits it and drops the empty pieces.
    ''' </summary>
    Private m_tempIDS As String = ""

    Private metodiPagamento As New List(Of MetodiPagamento)


    ''' <summary>
    ''' Receives the activity IDs and the provider code; all data loading happens in Load, not here.
    ''' </summary>
    Public Sub New(IDattivita As List(Of String), CodErogante As Integer)

        InitializeComponent()
        IDs = IDattivita
        CodE = CodErogante


    End Sub

    ''' <summary>
    ''' Used when a service list comes back as Nothing; it shows the message and closes the form, so
    ''' the caller must Exit Sub right after.
    ''' </summary>
    Private Sub chiudiConErrore(messaggio As String)
        MsgBox("Attenzione si è verificato un errore: " & vbCrLf & messaggio, MsgBoxStyle.Critical)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds items_list from the chosen grouping and, except in single-line mode, writes the
    ''' net total back into numPrezzo_Netto. btnCaricaFattura_Click reads that control (or the
    ''' single line's net) as amount_net, so this must run before amount_net is set.
    ''' </summary>
    Private Sub istanziaArticoli()

        ' Cleared first so that a second click on upload rebuilds the lines instead of appending
        ' to the previous ones.
        fatturaV2.items_list.Clear()
        Dim Condizione As String = ""

        Dim taAttivitaSvolte As New APWGEN_GFTableAdapters.vw_GF_AttivitaSvolte1TableAdapter
        taAttivitaSvolte.Connection.ConnectionString = connectionString
        Dim dt1 As New APWGEN_GF.vw_GF_AttivitaSvolte1DataTable
        Dim sommafatture As Decimal = 0


        ' Ungrouped mode gives one line per grid row. The loop skips row 0 and the last row, which
        ' Load reads as the grand total.
        If rdbNessuno.Checked Then


            For i As Integer = 1 To gridFlex_AttivitaSvolte.Rows.Count - 2

                articoloV2 = New ArticoloV2
                articoloV2.name = Nz(gridFlex_AttivitaSvolte.Item(i, "Attivita"), "", True)

                Dim nota As String = Trim(Nz(gridFlex_AttivitaSvolte.Item(i, "Nota"), "", True))
                ' A non-empty note goes on its own line above the period. For example, note
                ' "Extra" gives "Extra" CRLF "Periodo: ..."; a blank note gives only "Periodo:
                ' ...".
                articoloV2.description = IIf(nota <> "", nota & vbCrLf, "") & "Periodo: " & Nz(gridFlex_AttivitaSvolte.Item(i, "SPeriodo"), "", True)
                articoloV2.qty = Nz(gridFlex_AttivitaSvolte.Item(i, "Quantità"), 1, True)
                articoloV2.vat.id = cmbIVA.SelectedItem.id
                articoloV2.vat.value = cmbIVA.SelectedItem.value
                articoloV2.not_taxable = False
                articoloV2.net_price = Nz(gridFlex_AttivitaSvolte.Item(i, "Prezzo_Applicato"), 0, True)
                ' Gross equals net times (1 + rate/100). For example, net 100 at 22% gives 122.
                articoloV2.gross_price = articoloV2.net_price * (1 + (cmbIVA.SelectedItem.value / 100))
                ' The flag is only ever set to True here, and only when either withholding or
                ' cassa/rivalsa is ticked.
                If chkRitenutaAcconto.Checked Or chkCassaRivalsa.Checked Then articoloV2.apply_withholding_taxes = True
                fatturaV2.items_list.Add(articoloV2)

            Next

            ' Sums the grid's own Totale cells rather than qty times net_price; row i+1 matches
            ' item i because the items were added in grid order.
            For i As Integer = 0 To fatturaV2.items_list.Count - 1

                sommafatture += Nz(gridFlex_AttivitaSvolte.Item(i + 1, "Totale"), 0, True)

            Next

        ElseIf rdbProdottoNota.Checked Then

            ' Same ",id1,id2," format as m_tempIDS, passed to the grouped query together with
            ' CodE.
            For i As Integer = 0 To IDs.Count - 1
                Condizione = Condizione & ","
                Condizione = Condizione & IDs(i)
            Next

            Condizione = Condizione & ","

            ' Grouped by product and note; each returned row becomes one line with the note as its
            ' description and PrezzoUn as its unit net.
            dt1 = taAttivitaSvolte.GetDataGrouppedProdottoNota(Me.CodE, Condizione)

            For i As Integer = 0 To dt1.Count - 1

                articoloV2 = New ArticoloV2
                articoloV2.name = Nz(dt1.Rows(i)("Attivita"), "", True)
                articoloV2.description = Nz(dt1.Rows(i)("Nota"), "", True)
                articoloV2.qty = Nz(dt1.Rows(i)("Quantità"), 1, True)
                articoloV2.vat.id = cmbIVA.SelectedItem.id
                articoloV2.vat.value = cmbIVA.SelectedItem.value
                articoloV2.not_taxable = False
                articoloV2.net_price = Nz(dt1.Rows(i)("PrezzoUn"), 0, True)
                articoloV2.gross_price = articoloV2.net_price * (1 + cmbIVA.SelectedItem.value / 100)
                If chkRitenutaAcconto.Checked Or chkCassaRivalsa.Checked Then articoloV2.apply_withholding_taxes = True
                fatturaV2.items_list.Add(articoloV2)

            Next

            ' Indexes dt1 rows in parallel with items_list, which has exactly one item per row.
            For i As Integer = 0 To fatturaV2.items_list.Count - 1

                sommafatture += Nz(dt1.Rows(i).Item("Totale"), 0, True)

            Next

        ElseIf rdbProdotto.Checked Then

            For i As Integer = 0 To IDs.Count - 1
                Condizione = Condizione & ","
                Condizione = Condizione & IDs(i)
            Next

            Condizione = Condizione & ","


            ' Grouped by product only, so lines carry an empty description.
            dt1 = taAttivitaSvolte.GetDataGrouppedProdotto(Me.CodE, Condizione)

            For i As Integer = 0 To dt1.Count - 1

                articoloV2 = New ArticoloV2
                articoloV2.name = Nz(dt1.Rows(i)("Attivita"), "", True)
                articoloV2.description = ""
                articoloV2.qty = Nz(dt1.Rows(i)("Quantità"), 1, True)
                articoloV2.vat.id = cmbIVA.SelectedItem.id
                articoloV2.vat.value = cmbIVA.SelectedItem.value
                articoloV2.not_taxable = False
                articoloV2.net_price = Nz(dt1.Rows(i)("PrezzoUn"), 0, True)
                articoloV2.gross_price = articoloV2.net_price * (1 + cmbIVA.SelectedItem.value / 100)
                If chkRitenutaAcconto.Checked Or chkCassaRivalsa.Checked Then articoloV2.apply_withholding_taxes = True
                fatturaV2.items_list.Add(articoloV2)

            Next

            For i As Integer = 0 To fatturaV2.items_list.Count - 1

                sommafatture += Nz(dt1.Rows(i).Item("Totale"), 0, True)

            Next

        ElseIf rdbSingola.Checked Then

            ' Single-line mode builds one line with quantity 1 from the manually enabled product,
            ' description and net controls.
            articoloV2 = New ArticoloV2
            articoloV2.name = cmbProdotto.Text
            articoloV2.description = txtDescrizione.Text
            articoloV2.qty = 1
            articoloV2.vat.id = cmbIVA.SelectedItem.id
            articoloV2.vat.value = cmbIVA.SelectedItem.value
            articoloV2.not_taxable = False
            articoloV2.net_price = numPrezzo_Netto.Value
            ' A surcharge is applied only when the chosen percentage is above 0. For example, net
            ' 100 with 10% gives 110, and gross at 22% is 134.2.
            If cmbPerc.SelectedItem.value > 0 Then articoloV2.net_price += (cmbPerc.SelectedItem.value / 100) * articoloV2.net_price
            articoloV2.gross_price = articoloV2.net_price * (1 + (cmbIVA.SelectedItem.value / 100))
            If chkRitenutaAcconto.Checked Or chkCassaRivalsa.Checked Then articoloV2.apply_withholding_taxes = True
            fatturaV2.items_list.Add(articoloV2)
            sommafatture = articoloV2.net_price

        End If

        ' Single mode leaves numPrezzo_Netto at the user's pre-surcharge value; the upload uses
        ' articoloV2.net_price instead.
        If Not rdbSingola.Checked Then numPrezzo_Netto.Text = sommafatture


    End Sub

    ''' <summary>
    ''' Copies the customer's identity, address, certified email and e-invoice code from the fetched
    ''' ClienteV2 into the entity attached to the document.
    ''' </summary>
    Private Function istanziaCliente(cliente As ClienteV2) As EntityClass

        Dim entità As New FattureInCloud.EntityClass

        With entità

            .id = cliente.id
            .name = cliente.name
            .vat_number = cliente.vat_number
            .tax_code = cliente.tax_code
            .address_street = cliente.address_street
            .address_postal_code = cliente.address_postal_code
            .address_city = cliente.address_city
            .address_province = cliente.address_province
            .address_extra = cliente.address_extra
            .country = cliente.country
            .certified_email = cliente.certified_email
            .ei_code = cliente.ei_code

        End With

        Return entità

    End Function

    ''' <summary>
    ''' Creates one unpaid payment for the whole amount_due, so it must be called only after
    ''' amount_due has been computed. The due date comes from dtScadenzaPagamento.
    ''' </summary>
    Private Function istanziaPagamento() As PagamentoV2

        Dim pagamento As New PagamentoV2

        With pagamento
            .amount = fatturaV2.amount_due
            .due_date = Format(dtScadenzaPagamento.Value, "yyyy-MM-dd")
            .id = 0
            .payment_terms.days = 0
            .payment_terms.type = "standard"
            .status = "not_paid"

        End With

        Return pagamento

    End Function

    ''' <summary>
    ''' Clears any previous subtotal rows before adding a sum row captioned "Totale", so repeated
    ''' calls do not stack totals. Load reads the last grid row as that total.
    ''' </summary>
    Private Sub updateTotals()

        With gridFlex_AttivitaSvolte

            .Subtotal(AggregateEnum.Clear)
            .Subtotal(AggregateEnum.Sum, 0, -1, 18, "Totale")

        End With

    End Sub

    Private Sub btnAnnulla_Click(sender As System.Object, e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Marks each activity in IDs as invoiced with "number/year". For example, number 12 with a
    ''' date in year Y gives "12/Y". A non-date string leaves the year blank, and CDate then throws
    ''' into the upload's Catch.
    ''' </summary>
    Private Sub AttivitaFatturate(numeroFattura As String, datafattura As String)

        Dim anno As String = ""
        If IsDate(datafattura) Then anno = Year(datafattura)

        Dim ta As New APWGEN_GFTableAdapters.GF_AttivitaSvolteTableAdapter
        ta.Connection.ConnectionString = connectionString

        For i As Integer = 0 To IDs.Count - 1
            ta.UpdateFatturato(True, numeroFattura & "/" & anno, CDate(datafattura), IDs(i))
        Next

    End Sub

    Private Sub btnFattureInCloud_Click(sender As System.Object, e As System.EventArgs) Handles btnFattureInCloud.Click
        ' Opens the service's situation page in the default browser.
        Dim open = Process.Start("https://secure.fattureincloud.it/situation")
    End Sub

    ''' <summary>
    ''' The manual product, description and net fields are editable only in single-line mode; the
    ''' subject is reset on every toggle.
    ''' </summary>
    Private Sub rdbSingola_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbSingola.CheckedChanged
        txtOggetto.Text = ""
        cmbProdotto.Enabled = rdbSingola.Checked
        txtDescrizione.Enabled = rdbSingola.Checked
        numPrezzo_Netto.Enabled = rdbSingola.Checked
    End Sub

    ''' <summary>
    ''' Stays False until Load has created fic and filled the controls, because setting
    ''' cmbTipoDoc.Text earlier in Load can raise SelectedIndexChanged.
    ''' </summary>
    Private abilitaImpostaDate As Boolean = False
    ''' <summary>
    ''' Shared by the year and document-type combos, since the last used date depends on both.
    ''' </summary>
    Private Sub cmbAnno_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAnno.SelectedIndexChanged, cmbTipoDoc.SelectedIndexChanged
        If abilitaImpostaDate Then
            impostaDate()
        End If
    End Sub

    Private Sub rdbProdottoNota_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdbProdottoNota.CheckedChanged, rdbProdotto.CheckedChanged
        ' Both grouped modes take the subject from the first data row's period. This runs on both
        ' check and uncheck of either button.
        txtOggetto.Text = "Periodo: " & Nz(gridFlex_AttivitaSvolte.Item(1, "SPeriodo"), "", True)
    End Sub

    Private Sub rdbNessuno_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdbNessuno.CheckedChanged
        txtOggetto.Text = ""
    End Sub

    ''' <summary>
    ''' The order matters: grid fill, then customer lookup, then date setup, VAT rates, payment
    ''' methods, surcharges and the fiscal profile. Any exception stops the rest.
    ''' </summary>
    Private Async Sub frmFatture_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ta1 = New APWGEN_GFTableAdapters.vw_GF_AttivitaListinoTableAdapter
        ta1.Connection.ConnectionString = connectionString
        dt1 = New APWGEN_GF.vw_GF_AttivitaListinoDataTable
        dt1 = ta1.GetDataPercent(CodE)

        Dim dataReader As SqlDataReader = Nothing
        Dim ct As New SqlConnection(connectionStringEro)

        Try

            Dim dbc As New clsTbConf(connectionString)

            ' Restores saved choices. Document type and esigibilità use key 0 (global), while the
            ' payment method is keyed by CodE.
            cmbTipoDoc.Text = dbc.GetValore("FIC_TipoDoc", 0, "fatture", Nothing)
            cmbEsigibilita.Text = dbc.GetValore("FIC_Esigibilita", 0, "", Nothing)
            txtNote.Text = dbc.GetValore("FIC_Nota", 0, "", Nothing)
            Dim ModPagamento As String = dbc.GetValore("FIC_ModPagamento", CodE, "", Nothing)
            dbc = Nothing

            For i As Integer = 0 To IDs.Count - 1

                m_tempIDS = m_tempIDS & ","
                m_tempIDS = m_tempIDS & IDs(i)

            Next


            m_tempIDS = m_tempIDS & ","

            Vw_GF_AttivitaSvolteTableAdapter.Connection.ConnectionString = connectionString
            Me.Vw_GF_AttivitaSvolteTableAdapter.FillByCodErogante(Me.APWGEN_GF.vw_GF_AttivitaSvolte, Me.CodE, Me.m_tempIDS) ' <---- metodo che genera i valori per la griglia fatturazione


            Dim py As String = Now.Year
            ' Lists seven years from next year downward. For current year Y, that is Y+1, Y, Y-1
            ' and so on down to Y-5.
            For i As Integer = 0 To 6
                cmbAnno.Items.Add(CDbl(py) + 1 - i)
            Next


            ' If no provider row exists, piva, rags and picf stay Nothing and the customer lookup
            ' runs with them.
            RenvoLin.UtilDatabase.EseguiSQLRS("SELECT * FROM G_AnaErog WHERE CodErogante = " & Me.CodE, dataReader, ct)
            If dataReader.Read Then
                piva = Nz(dataReader("Piva"), "", True)
                rags = Nz(dataReader("Rags"), "", True)
                picf = Nz(dataReader("Picf"), "", True)
            End If
            dataReader.Close()

            fic = New FattureInCloud.FattureInCloud(ficParametri.UID, ficParametri.KEY, ficParametri.Token, ficParametri.CompanyID)

            ' The lookup uses the provider's VAT number and fiscal code; the full record is
            ' fetched only when the limited record is found.
            ClienteLimitatoV2 = Await fic.GetClienteLimitatoV2(piva, picf)

            If Not IsNothing(ClienteLimitatoV2) Then
                clienteV2 = Await fic.GetClienteV2(ClienteLimitatoV2.id)
            Else
                MsgBox(String.Format("Il cliente '{0}' - Partita IVA '{1}' - CF '{2}' non è presente sul portale di FattureInCloud.", rags, piva, picf), MsgBoxStyle.Exclamation)
                btnCaricaFattura.Visible = False
            End If


            ' The guard is enabled before the year is set, so assigning the current year, which is
            ' in the list, triggers impostaDate.
            abilitaImpostaDate = True
            cmbAnno.Text = py
            cmbProdotto.Enabled = False
            txtDescrizione.Enabled = False
            numPrezzo_Netto.Enabled = False

            updateTotals()

            ' Nothing is treated as a failed connection or bad credentials, and the form closes.
            Dim iVaList As List(Of AliquoteIvaV2) = Await fic.listaIvaV2API()
            If IsNothing(iVaList) Then
                chiudiConErrore("Fallita connessione a fatture in cloud," & vbCrLf & "verificare la propria connessione internet o che i dati di autenticazione" & vbCrLf & "siano inseriti correttamente.")
                Exit Sub
            End If

            ' ctr advances only when the customer has a default VAT, so index ends at that rate's
            ' position, or 0 otherwise. Each description becomes e.g. "22% - ...".
            Dim ctr As Integer = 0
            Dim index As Integer = 0
            For Each elem In iVaList
                elem.description = elem.value & "% - " & elem.description
                cmbIVA.Items.Add(elem)
                If Not IsNothing(clienteV2) AndAlso Not IsNothing(clienteV2.default_vat) Then
                    If clienteV2.default_vat.id = elem.id Then
                        index = ctr
                    End If
                    ctr += 1
                End If
            Next
            cmbIVA.DisplayMember = "description"
            cmbIVA.ValueMember = "id"
            cmbIVA.SelectedIndex = index

            metodiPagamento = Await fic.listaModalitaPagamento()

            If IsNothing(metodiPagamento) Then
                chiudiConErrore("Fallita connessione a fatture in cloud," & vbCrLf & "verificare la propria connessione internet o che i dati di autenticazione" & vbCrLf & "siano inseriti correttamente.")
                Exit Sub
            End If


            ' A blank first entry means no payment method; the upload sends id 0 when index 0 is
            ' selected.
            cmbModPagamento.Items.Add("")

            ctr = 0
            index = 0
            ' ctr is incremented before the checks so it matches positions after the blank. Later
            ' matches override earlier ones, so the last method that is either the default or
            ' equals the saved name wins.
            For Each elem In metodiPagamento
                cmbModPagamento.Items.Add(elem)
                ctr += 1
                If elem.is_default Then
                    index = ctr
                End If
                If ModPagamento = elem.name Then index = ctr
            Next
            cmbModPagamento.DisplayMember = "name"
            cmbModPagamento.ValueMember = "id"
            cmbModPagamento.SelectedIndex = index


            ' Entry 0 has value 0, which istanziaArticoli treats as no surcharge, and it is
            ' preselected.
            Dim perc As New PercAggClass
            perc.id = 0
            perc.value = 0
            perc.description = "Non applicare nessuna percentuale"
            cmbPerc.Items.Add(perc)

            For i As Integer = 0 To dt1.Rows.Count - 1
                Dim percentuale As New PercAggClass
                ' The agreed percentage is used when it is non-zero; otherwise the standard one is
                ' used. The description reads e.g. "10% - description".
                If Nz(dt1.Rows(i)("Prezzo Concordato"), 0, True) <> 0 Then
                    With percentuale
                        .id += 1
                        .value = dt1.Rows(i)("Prezzo Concordato")
                        .description = dt1.Rows(i)("Prezzo Concordato") & "% - " & dt1.Rows(i)("Descrizione")
                    End With
                Else
                    With percentuale
                        .id += 1
                        .value = dt1.Rows(i)("Prezzo Standard")
                        .description = dt1.Rows(i)("Prezzo Standard") & "% - " & dt1.Rows(i)("Descrizione")
                    End With
                End If
                cmbPerc.Items.Add(percentuale)
            Next
            cmbPerc.DisplayMember = "description"
            cmbPerc.ValueMember = "value"
            cmbPerc.SelectedIndex = 0

            ' Seeds the net with the grand total cell that updateTotals placed in the last grid
            ' row.
            numPrezzo_Netto.Text = Nz(gridFlex_AttivitaSvolte.Item(gridFlex_AttivitaSvolte.Rows.Count - 1, "Totale"), "", True)

            ' Loads the withholding, rivalsa and cassa rates for the chosen year. They pre-tick
            ' the checkboxes here and are copied into the document at upload.
            Await fic.profiloFiscaleV2(cmbAnno.Text)

            If fic.ritAcconto > 0 Then chkRitenutaAcconto.Checked = True
            If fic.rivalsa > 0 Or fic.cassa > 0 Then chkCassaRivalsa.Checked = True

            Me.GF_RaggruppaProdottiTableAdapter.Connection.ConnectionString = connectionString
            Me.GF_RaggruppaProdottiTableAdapter.Fill(Me.DataSet1.GF_RaggruppaProdotti)

            ' The upload button is enabled only when Load reaches this point, and it stays visible
            ' only if the customer was found.
            Me.btnCaricaFattura.Enabled = True
            Me.btnCaricaFattura.Visible = Not IsNothing(ClienteLimitatoV2)


        Catch ex As Exception
            MsgBox(ex.Message & " - frmFatture_Load")
        End Try

    End Sub

    ''' <summary>
    ''' Async Sub, so callers do not wait for it; it handles its own exceptions.
    ''' </summary>
    Private Async Sub impostaDate()

        Dim numerazione As New NumerazioneFattura

        Try
            ' Gets the last document date for the year and type; when there is none, the year's
            ' first day becomes the lower bound.
            Dim UD As NumerazioneFattura = Await fic.UltimaDataV2(cmbAnno.Text, cmbTipoDoc.Text)

            If IsNothing(UD) Then
                numerazione.date = CDate("01/01/" & cmbAnno.Text)
            Else
                numerazione.date = UD.date
            End If

            ' MaxDate is widened first because DateTimePicker rejects a MinDate later than the
            ' current MaxDate. It is then narrowed to the year's end.
            dtDataDocumento.MaxDate = DateTimePicker.MaximumDateTime
            dtDataDocumento.MinDate = numerazione.date
            dtDataDocumento.MaxDate = CDate("31/12/" & cmbAnno.Text)

            ' For the current year, the value is today unless the last issued document is later.
            ' For other years, it is the lower bound.
            If Date.Today.Year = CDbl(cmbAnno.Text) Then
                If dtDataDocumento.MinDate > Date.Today Then
                    dtDataDocumento.Value = dtDataDocumento.MinDate
                Else
                    dtDataDocumento.Value = Date.Today
                End If
            Else
                dtDataDocumento.Value = dtDataDocumento.MinDate
            End If

            ' The due date's minimum follows the customer's default terms. DateTimePicker moves
            ' its Value up when the new MinDate exceeds it.
            If IsNothing(clienteV2) Then
                dtScadenzaPagamento.MinDate = dtDataDocumento.Value
            Else
                ' End-of-month terms add the days and then jump to that month's last day. For
                ' example, day 10 plus 30 days lands on day 9 of the next month, and the minimum
                ' becomes that month's last day.
                If clienteV2.default_payment_terms_type = "end_of_month" Then
                    Dim newDate As DateTime = dtDataDocumento.Value.AddDays(clienteV2.default_payment_terms)
                    dtScadenzaPagamento.MinDate = New DateTime(newDate.Year, newDate.Month, 1).AddMonths(1).AddDays(-1)
                Else
                    dtScadenzaPagamento.MinDate = dtDataDocumento.Value.AddDays(clienteV2.default_payment_terms)
                End If
            End If

        Catch ex As Exception
            'AsyncDefaultException
            MsgBox(ex.Message & " - impostaDate")
        End Try


    End Sub

    ''' <summary>
    ''' Fills fatturaV2, computes the amounts, posts the document and, on success, marks the
    ''' activities and closes the form.
    ''' </summary>
    Private Async Sub btnCaricaFattura_Click(sender As System.Object, e As System.EventArgs) Handles btnCaricaFattura.Click

        Dim caricaDocumento As Boolean
        Dim numeroDoc As String
        Dim strdataDoc As String

        Try

            ' Preferences are saved before the year confirmation, so they persist even when the
            ' user declines.
            Dim dbConf As New RenvoLin.clsTbConf(connectionString)
            dbConf.SetValore("FIC_TipoDoc", cmbTipoDoc.Text, 0, Nothing)
            dbConf.SetValore("FIC_Esigibilita", cmbEsigibilita.Text, 0, Nothing)
            dbConf.SetValore("FIC_ModPagamento", cmbModPagamento.Text, CodE, Nothing)


            ' A year other than the current one needs explicit confirmation; No skips the upload
            ' entirely.
            If CDbl(cmbAnno.Text) <> Date.Today.Year Then
                Select Case MsgBox("Attenzione, stai registrando una fattura in un periodo di competenza diverso dall'anno corrente." & vbCrLf & "Vuoi continuare?", MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
                    Case MsgBoxResult.Yes
                        caricaDocumento = True
                    Case MsgBoxResult.No
                        caricaDocumento = False
                End Select

            Else
                caricaDocumento = True
            End If

            If caricaDocumento Then

                With fatturaV2
                    .type = fic.TraduciTipoDoc(cmbTipoDoc.Text)
                    .visible_subject = txtOggetto.Text
                    .entity = istanziaCliente(clienteV2)

                    .date = Format(dtDataDocumento.Value, "yyyy-MM-dd")
                    .next_due_date = Format(dtScadenzaPagamento.Value, "yyyy-MM-dd")

                    ' Must run before amount_net is read, since it rewrites numPrezzo_Netto or the single line.
                    istanziaArticoli()

                    ' Index 0 is the blank entry, so the payment method id becomes 0.
                    .payment_method.id = If(cmbModPagamento.SelectedIndex > 0, cmbModPagamento.SelectedItem.id, 0)

                    If chkRitenutaAcconto.Checked = True Then
                        .withholding_tax = fic.ritAcconto
                    End If

                    If chkCassaRivalsa.Checked = True Then
                        .cassa = fic.cassa
                        .rivalsa = fic.rivalsa
                    End If

                    If rdbSingola.Checked Then
                        .amount_net = articoloV2.net_price
                    Else
                        .amount_net = numPrezzo_Netto.Text
                    End If

                    Dim vTotale As Decimal : vTotale = 0
                    Dim vCassa As Decimal : vCassa = 0
                    Dim vRivalsa As Decimal : vRivalsa = 0

                    ' Example: net 1000, withholding 20, cassa 4, rivalsa 0 and VAT 22 give
                    ' vTotale 200 and vCassa 40. VAT is round(1040*22/100, 2) = 228.8, and due is
                    ' 1000 - 200 + 40 + 0 + 228.8 = 1068.8.
                    vTotale = .amount_net * (.withholding_tax / 100)
                    vCassa = .amount_net * (.cassa / 100)
                    vRivalsa = .amount_net * (.rivalsa / 100)

                    .amount_vat = Math.Round(((.amount_net + vCassa + vRivalsa) * cmbIVA.SelectedItem.value) / 100, 2)

                    .amount_due = .amount_net - vTotale + vCassa + vRivalsa + .amount_vat
                    .amount_due_discount = 0

                    ' Added after amount_due so the single payment carries the final amount.
                    .payments_list.Clear()
                    .payments_list.Add(istanziaPagamento())
                End With


                ' Only HTTP OK counts as success; any other status shows the service's error text
                ' and leaves the form open for another attempt.
                Dim serverRes As Data_SuccessV2Class = Await fic.FatturaNuovoV2(fatturaV2, "")

                If serverRes.status = Net.HttpStatusCode.OK Then

                    numeroDoc = serverRes.data.number
                    strdataDoc = serverRes.data.date

                    ' Uses the number and date returned by the service, not the values shown in
                    ' the form.
                    AttivitaFatturate(numeroDoc, strdataDoc)

                    If chkEsportaDettaglioPDF.Checked Then
                        ' The number is padded to three digits. For example, number 7 gives
                        ' "Fatt-" + year + "-007.pdf".
                        Dim nomeFile As String = "Fatt-" & cmbAnno.Text & "-" & Format(CInt(numeroDoc), "000") & ".pdf"
                        Dim vIDs() As String
                        Dim codIDS As String = ""
                        ' Splitting ",5,9," yields empty pieces at both ends; the IsNumeric filter
                        ' drops them, leaving "5,9".
                        vIDs = m_tempIDS.Split(",")

                        For i As Integer = 0 To vIDs.Count - 1
                            If IsNumeric(vIDs(i)) Then
                                If codIDS <> "" Then codIDS = codIDS & ","
                                codIDS = codIDS & vIDs(i)
                            End If
                        Next

                        Dim perciva As String = 0
                        Dim iva As AliquoteIvaV2 : iva = cmbIVA.SelectedItem
                        ' The rate is passed as a fraction. For example, 22 becomes 0.22 before
                        ' PuntoToVirgola.
                        If IsNumeric(iva.value) Then perciva = PuntoToVirgola(iva.value / 100, True)
                        VisualizzaReport(1, CodE, 2, "", "", perciva, Me, cmbPerc.SelectedItem.value, True, nomeFile, codIDS)
                    End If

                    MsgBox("Caricamento " & cmbTipoDoc.Text & " avvenuto con successo", MsgBoxStyle.Information, "DOCUMENTO CARICATO")
                    Me.Close()
                Else
                    MsgBox("Errore durante la creazione " & cmbTipoDoc.Text & ": " & vbCrLf & vbCrLf & fic.getDescrizioneErrore(), MsgBoxStyle.Critical, "DOCUMENTO NON CARICATO")
                End If

            End If

        Catch ex As Exception
            ' Appends the service's document id and any number and date already received, so a
            ' failure after creation, such as in AttivitaFatturate, still shows which document was
            ' created.
            MsgBox(ex.Message & vbCrLf & fic.getIdFattura() & vbCrLf & "Numero " & cmbTipoDoc.Text & ": " & numeroDoc & " - Data " & cmbTipoDoc.Text & ": " & strdataDoc, MsgBoxStyle.Exclamation)
        End Try

    End Sub

End Class
