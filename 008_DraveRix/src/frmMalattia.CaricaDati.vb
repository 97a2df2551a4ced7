' Loads a chosen sickness case into the form. The case combo lists the employee's cases, and
' picking one reloads the record, binds it to the input controls and combos, fills the year list,
' builds the daily UniEMENS coverage grid and counts days from earlier cases. CaricaDati drives
' these steps, and their order matters: the year combo and the daily grid read ListaDati(0), and
' the day count needs both DatiGiornaliera and PraticaOrigine to be filled first. The three
' semaphore fields stay red during a load and turn green only when every step finishes.
Imports FeniceUCCore
Imports SyriVio
Imports SyriVio.Models
Imports EvmeLin
Imports APWEntityExt
Imports Microsoft.EntityFrameworkCore
Imports C1.Win.FlexGrid
Imports ClosedXML.Excel
Imports C1.Win.Input

Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fetches the daily rows for the current case, keyed by its Tn40 value, into DatiGiornaliera.
    ''' It then rebuilds the ten grid columns, binds and colours the grid, and rethrows any failure
    ''' to the caller.
    ''' </summary>
    Private Sub CaricaTipoCoperturaGiorno()
        Try

            DatiGiornaliera = cTD.CaricaMalattiaGiornaliera(Parametri.CodErogante, ListaDati(0).Tn40, Parametri.ConnStringLav)
            With GestGriglie
                ' Clearing first stops repeated loads from stacking duplicate column definitions
                ' on the shared GestGriglie.
                .lColonne.Clear()
                .lColonne.Add(New cColonna(1, New List(Of String) From {"MODIFICATA"}, False, False, "", False, , , , , , ))
                .lColonne.Add(New cColonna(2, New List(Of String) From {"RIGA"}, False, False, "", False, , , , , , ))
                .lColonne.Add(New cColonna(3, New List(Of String) From {"DADB"}, False, False, "", False, , , , , , ))
                .lColonne.Add(New cColonna(4, New List(Of String) From {"CODEROGANTE"}, True, False, "", False, , , , , , ))
                .lColonne.Add(New cColonna(5, New List(Of String) From {"PRATICA"}, True, False, "", True, , , , , , ))
                .lColonne.Add(New cColonna(6, New List(Of String) From {"DATA"}, True, False, "", True, , , , , , ))
                .lColonne.Add(New cColonna(7, New List(Of String) From {"CODDIPENDENTE"}, True, False, "", False, , , , , , ))
                .lColonne.Add(New cColonna(8, New List(Of String) From {"TIPO", "COPERTURA"}, True, True, "", True, , , , , , ))
                .lColonne.Add(New cColonna(9, New List(Of String) From {"IDPRATICAINIZIALE"}, True, False, "", False, , , , , , ))
                .lColonne.Add(New cColonna(10, New List(Of String) From {"DIVERSI"}, True, False, "", False, , , , , , ))
                .SolaLettura = False


                ' Resets the selected cell so no selection from the previous case carries over to
                ' the new rows.
                .CellaSelezionata.row = 0
                .CellaSelezionata.col = 0
                .CellaSelezionata.valore = Nothing
            End With

            Grid1.Init(DatiGiornaliera, GestGriglie)

            Grid1.ToolTip = "Legenda colonne#Pratica: Numero della pratica a cui si riferisce il giorno§Data: Giorno di riferimento§Tipo copertura: Valore del tipo copertura che verrà esportato in UniEMENS§§Il colore giallo indica che il dato differisce da quello atteso"

            lblTipoCoperturaGiorn.Text = String.Format("GIORNALIERA UNIEMENS - N. giorni: {0}", DatiGiornaliera.Count)

            ' Runs after Init so the colouring applies to the rows that were just bound.
            ColoraTipoCoperturaDiversi()

        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' When a classification is given, only items whose Valore equals it or compares, as a string,
    ''' at or above "4" are offered. For example, "2" keeps "2", "4" and "5". Otherwise every item
    ''' is shown. Errors are swallowed, so the combo can stay unfilled.
    ''' </summary>
    Private Sub CaricaComboCodiciEvento(InquadramentoPrevidenziale As String)
        Try
            Using db As New APWGENContext(Parametri.ConnStringGen)
                ' The emptiness test comes first because AndAlso then skips the numeric
                ' comparison, which would throw on an empty string.
                If (Not String.IsNullOrEmpty(InquadramentoPrevidenziale) AndAlso InquadramentoPrevidenziale > 0) Then
                    CBCodEvento.Init(Parametri.ConnStringGen, "cmbMalattiaCodEvento", "Descrizione", Nothing, (From x In db.TVociComboBoxs Where x.Oggetto.Equals("cmbMalattiaCodEvento") And (x.Valore = InquadramentoPrevidenziale OrElse x.Valore >= "4")).ToList())
                Else
                    CBCodEvento.Init(Parametri.ConnStringGen, "cmbMalattiaCodEvento", "Descrizione", Nothing, (From x In db.TVociComboBoxs Where x.Oggetto.Equals("cmbMalattiaCodEvento")).ToList())
                End If
            End Using

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the origin case's start date and counts the daily rows whose IDPratica is below the
    ''' current case's. For example, rows from cases 5, 5 and 8 with current case 8 give 2. The
    ''' count is 0 when either date is invalid.
    ''' </summary>
    Private Sub CalcolaGGPrecedentiMalattia()
        Try

            UCInizioOrigine.Testo = PraticaOrigine.Dt01
            If IsDate(PraticaOrigine.Dt01) And IsDate(ListaDati(0).Dt45) Then
                Dim Dati As List(Of MalattiaGiornalieraGrid) = DatiGiornaliera.Cast(Of MalattiaGiornalieraGrid).ToList()
                UCGGTot.Testo = Dati.Where(Function(x) x.IDPratica < ListaDati(0).Idpratica).Count
            Else
                UCGGTot.Testo = 0
            End If

        Catch ex As Exception
            ' Zeroes the total before rethrowing so a stale count from the previous case is not
            ' left on screen.
            UCGGTot.Testo = 0
            Throw

        End Try
    End Sub

    Private Sub CaricaDati()
        Try

            ' The catch below swallows errors, so these flags stay red whenever any loading step
            ' fails.
            m_SemaforoRetribuzione = E_Semaforo.Rosso
            m_SemaforoINPS = E_Semaforo.Rosso
            m_SemaforoAzienda = E_Semaforo.Rosso

            Dim Dato As ZTabMalattium = cTD.CaricaMalattia(Parametri.CodErogante, CBPratiche.SelectedValue, Parametri.ConnStringLav)
            ' The record is wrapped in a one-item list because the binding helpers take lists, and
            ' every later step reads ListaDati(0).
            ListaDati = New List(Of Object) From {Dato}

            cGestInput.CaricaDatiControlli(ListaDati, Me)

            ' Combo item lists are loaded only for the first case. Later reloads just rebind them
            ' to the new record.
            If DatabindingEffettuato = False Then
                CBTipoEvento.Init(Parametri.ConnStringGen, "cmbMalattiaTipoEvento", "Descrizione")
                CBFineEvento.Init(Parametri.ConnStringGen, "cmbMalattiaFineEvento", "Descrizione")
                CBMese.Init(Parametri.ConnStringGen, "cmbMese", "Descrizione")

                DatabindingEffettuato = True
            End If

            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBCodEvento)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBTipoEvento)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBFineEvento)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBMese, String.Empty)

            CaricaComboAnno()

            CaricaTipoCoperturaGiorno()

            ' Must come before CalcolaGGPrecedentiMalattia, which reads PraticaOrigine.Dt01.
            PraticaOrigine = RestituisciPraticaOrigine(ListaDati(0))
            CalcolaGGPrecedentiMalattia()

            CaricaSchemaScaricoDati()

            cGestInput.CancColor(Me, visMsgBoxStop)

            m_SemaforoRetribuzione = E_Semaforo.Verde
            m_SemaforoINPS = E_Semaforo.Verde
            m_SemaforoAzienda = E_Semaforo.Verde

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CaricaComboPratiche()
        Try
            Using db As New APWCORRENTEContext(Parametri.ConnStringLav)

                ' Text joins a four-digit id with month and year. For example, id 7, Mese 3 and
                ' Anno 2024 give "0007-3/2024", and missing parts become empty. Newest ids come
                ' first.
                Dim lItems = (From x In db.ZTabMalattia Where x.CodErogante.Equals(Parametri.CodErogante) And x.CodDipendente.Equals(SelDip.Percipiente.CodDipendente) Select New With {.IDPratica = x.Idpratica, .Pratica = Format(x.Idpratica, "0000") & "-" & Nz(x.Mese, "") & "/" & Nz(x.Anno, "")}).OrderByDescending(Function(a) a.IDPratica).ToList

                ' Members are set before DataSource so SelectedValue already yields IDPratica once
                ' the list is bound.
                CBPratiche.ValueMember = "IDPratica"
                CBPratiche.DisplayMember = "Pratica"
                CBPratiche.DataSource = lItems

                ' The detail panel and the "no cases" label are shown as opposites of each other.
                Panel1.Visible = lItems.Count > 0
                lblNoPratiche.Visible = lItems.Count = 0
            End Using
        Catch ex As Exception
            Panel1.Visible = False
            MsgBox(ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Lists the years from the earliest case year to the current year plus five. With cases from
    ''' 2019 and a current year of 2024, that is 2019 to 2029, 11 entries. With no cases it runs
    ''' from the previous year.
    ''' </summary>
    Private Sub CaricaComboAnno()
        Try

            Using db As New APWCORRENTEContext(Parametri.ConnStringLav)
                'Min year

                Dim MinYear As Integer? = (From m In db.ZTabMalattia Where m.CodErogante = Parametri.CodErogante).Min(Function(m) CType(m.Anno, Integer?))
                If Not MinYear.HasValue Then MinYear = Now.Year - 1

                'Max year
                Dim MaxYear As Integer = Now.Year + 5
                Dim items As New List(Of AnnoItem)
                For y As Integer = MinYear To MaxYear
                    items.Add(New AnnoItem() With {.Anno = y})
                Next

                With CBAnno
                    .ItemsValueMember = "Anno"
                    .ItemsDisplayMember = "Anno"
                    .ItemsDataSource = items
                    ' The displayed year is bound to the loaded record's Anno, so ListaDati must
                    ' already be filled.
                    .DataSource = ListaDati(0)
                    .DataMember = "Anno"
                End With

            End Using

        Catch ex As Exception
            Throw

        End Try
    End Sub


    Private Sub CBPratiche_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBPratiche.SelectedIndexChanged
        ' The flag is cleared during the reload and set back afterwards even when loading fails.
        m_DatiCaricati = False

        Try

            CaricaDati()
            ' The panel is hidden when the selected value is not a positive case id.
            Panel1.Visible = CBPratiche.SelectedValue > 0
        Catch ex As Exception

        End Try
        m_DatiCaricati = True
        ' The event type is chosen only on a loaded case (the designer keeps it disabled till then).
        CBTipoEvento.Enabled = True
    End Sub

End Class
