Imports System.Globalization
Imports System.Threading
Imports DraveRix
Imports FeniceUCCore
Imports TestSupport
Imports Xunit

''' <summary>
''' The address tab of the employee form (frmAnagraficaPercipienti) on a made-up employee: the form's
''' dialogs are answered as a user would, and the rows are read back from Z_AnaIndirizzi.
''' </summary>
Public Class IndirizziTests

    ''' <summary>
    ''' csGen and csArch are only passed to Init; the seeded rows and all checks use csLav.
    ''' </summary>
    Private ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
    Private ReadOnly csArch As String = SqlStandIn.Shared.ConnectionString("APWARCH1")
    ''' <summary>
    ''' The list is kept per instance, and xUnit creates a new instance for each test, so one test's
    ''' messages never reach another.
    ''' </summary>
    Private ReadOnly Messaggi As New List(Of String)

    ''' <summary>
    ''' Set in the constructor so every test runs under Italian culture.
    ''' </summary>
    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
    End Sub

    ''' <summary>
    ''' Opens the form on the employer with the employee selected, runs Azione and closes the form. Each dialog
    ''' of type TDialogo gets its step from Passi in turn; message boxes are answered with their first button
    ''' (Yes/OK) and their text kept in Messaggi.
    ''' </summary>
    Private Sub ConDipendente(ByVal CodErogante As Integer, ByVal CodDipendente As Integer, ByVal Passi As Dictionary(Of Type, Action(Of Form)), ByVal Azione As Action(Of frmAnagraficaPercipienti))
        ' Fatti records handled forms without touching their Tag, so forms that use Tag themselves
        ' are left as they are.
        Dim Fatti As New HashSet(Of Form)
        Dim Risposte As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Risposte.Tick, Sub()
                                      ' ToList takes a snapshot because answering closes forms and
                                      ' changes OpenForms while the loop runs; the employee form
                                      ' matches no branch and is simply looked at again on each
                                      ' tick.
                                      For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso Not Fatti.Contains(x)).ToList
                                          ' Each answer runs from the message queue: a dialog it opens must not run inside Tick.
                                          Dim d = m
                                          If TypeOf d Is frmMsgBox Then
                                              Fatti.Add(d)
                                              Messaggi.Add(Trova(Of TextBox)(d, "txMex").Text)
                                              d.BeginInvoke(Sub() Premi(Trova(Of Control)(d, "cmd_1")))
                                          ElseIf d.GetType.Name = "MessageBoxForm" Then
                                              Fatti.Add(d)
                                              Messaggi.Add(d.Text)
                                              d.BeginInvoke(Sub() d.Controls.OfType(Of Button).First.PerformClick())
                                          ElseIf Passi.ContainsKey(d.GetType) Then
                                              Fatti.Add(d)
                                              d.BeginInvoke(Sub() Passi(d.GetType)(d))
                                          End If
                                      Next
                                  End Sub
        Risposte.Start()
        ' Init returns before Azione runs, so the form is driven from within this same call.
        Dim f As New frmAnagraficaPercipienti
        Try
            f.Init(CodErogante, csLav, csGen, csArch, 1, New clsAbilitazioni, "test")
            ' DoEvents after Init and after the selection lets pending window messages run before
            ' the next step reads the form.
            Application.DoEvents()
            Trova(Of ucSelPerc)(f, "SelDip").SetPercipienteSelezionato(CodDipendente)
            Application.DoEvents()
            Azione(f)
        Finally
            ' In Finally the form is closed with cmd_2 even if Azione threw; only then is the
            ' timer stopped and the form disposed.
            Premi(Trova(Of Control)(Trova(Of Control)(f, "Pulsantiera"), "cmd_2"))
            Risposte.Stop()
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub NuovoIndirizzo_ChiudeIlPrecedenteIlGiornoPrima()
        ' Each test uses its own employer (83, 84, 85, 87) with employee 9, so the rows read back
        ' belong to that test alone.
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (83, 9, 1, 'VERDI', 'ANNA')")
        Esegui(csLav, "INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, Indd, Capd) VALUES (83, 9, '2020-01-01', 'VIA VECCHIA 1', '20100')")
        ' The date dialog comes before the address dialog, and each is answered by its own step
        ' when it appears.
        Dim Passi As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmIndirizzoData), Sub(d)
                                            ' With 1 March 2025 as the new start, the previous
                                            ' address must end the day before, 28 February, since
                                            ' 2025 is not a leap year.
                                            Trova(Of DateTimePicker)(d, "DT1").Value = New Date(2025, 3, 1)
                                            Premi(Trova(Of Control)(d, "cmd_1"))
                                        End Sub},
            {GetType(frmIndirizzoModifica), Sub(m)
                                                Trova(Of TextBox)(m, "txtIndirizzo").Text = "VIA NUOVA 2"
                                                Trova(Of TextBox)(m, "txtCAP").Text = "00100"
                                                Premi(Trova(Of Control)(m, "cmd_1"))
                                            End Sub}}

        ConDipendente(83, 9, Passi, Sub(f) Trova(Of Button)(f, "btnNuovoIndirizzo").PerformClick())

        ' Formatted as yyyy-MM-dd so the comparison does not depend on the Italian culture.
        Assert.Equal("2025-02-28", CDate(Leggi(csLav, "SELECT DataFine FROM Z_AnaIndirizzi WHERE CodErogante = 83 AND CodDipendente = 9 AND DataInizio = '2020-01-01'")).ToString("yyyy-MM-dd"))
        ' The new row starts on the chosen date and is left open (DataFine NULL).
        Assert.Equal("VIA NUOVA 2", CStr(Leggi(csLav, "SELECT Indd FROM Z_AnaIndirizzi WHERE CodErogante = 83 AND CodDipendente = 9 AND DataInizio = '2025-03-01' AND DataFine IS NULL")))
    End Sub

    <Fact>
    Public Sub ModificaIndirizzo_SalvaLaRigaSelezionata()
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (84, 9, 1, 'NERI', 'LUCA')")
        Esegui(csLav, "INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, Indd, Capd) VALUES (84, 9, '2021-05-01', 'VIA ERRATA 3', '20100')")
        Dim Passi As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmIndirizzoModifica), Sub(m)
                                                Trova(Of TextBox)(m, "txtIndirizzo").Text = "VIA GIUSTA 3"
                                                Premi(Trova(Of Control)(m, "cmd_1"))
                                            End Sub}}

        ConDipendente(84, 9, Passi, Sub(f)
                                        ' With a single address, grid row 1 is that address.
                                        Trova(Of ucGriglia)(f, "GridIndirizzi").RowSel = 1
                                        Trova(Of Button)(f, "btnModificaIndirizzo").PerformClick()
                                    End Sub)

        ' The row with the same DataInizio carries the new text, so the edit changes the row in
        ' place rather than adding a dated one.
        Assert.Equal("VIA GIUSTA 3", CStr(Leggi(csLav, "SELECT Indd FROM Z_AnaIndirizzi WHERE CodErogante = 84 AND CodDipendente = 9 AND DataInizio = '2021-05-01'")))
    End Sub

    <Fact>
    Public Sub EliminaIndirizzo_ConfermatoCancellaSoloLaRigaSelezionata()
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (85, 9, 1, 'BRUNI', 'SARA')")
        Esegui(csLav, "INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, DataFine, Indd) VALUES (85, 9, '2019-01-01', '2022-12-31', 'VIA PRIMA 1')")
        Esegui(csLav, "INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, Indd) VALUES (85, 9, '2023-01-01', 'VIA SECONDA 2')")

        ' Row 1 is the newest address.
        ConDipendente(85, 9, New Dictionary(Of Type, Action(Of Form)), Sub(f)
                                                                             ' No steps are needed: the only dialog is the
                                                                             ' confirmation box, which is answered with its first
                                                                             ' button (Yes).
                                                                             Trova(Of ucGriglia)(f, "GridIndirizzi").RowSel = 1
                                                                             Trova(Of Button)(f, "btnEliminaIndirizzo").PerformClick()
                                                                         End Sub)

        ' StartsWith is used because the box text may go on after the question.
        Assert.Contains(Messaggi, Function(m) m.StartsWith("Si desidera veramente eseguire l'eliminazione?"))
        ' Leggi needs no date filter here because, as the next check shows, only one row is left.
        Assert.Equal("VIA PRIMA 1", CStr(Leggi(csLav, "SELECT Indd FROM Z_AnaIndirizzi WHERE CodErogante = 85 AND CodDipendente = 9")))
        ' Two rows before and one after, so only the selected row was removed.
        Assert.Equal(1, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_AnaIndirizzi WHERE CodErogante = 85 AND CodDipendente = 9")))
    End Sub

    <Fact>
    Public Sub Qualifiche_NonSpecificataPoiQuelleDellErogante()
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (87, 9, 1, 'GIALLI', 'EVA')")
        Esegui(csLav, "INSERT INTO Z_TabQualifiche (CodErogante, Codice, Descrizione) VALUES (87, '1', 'OPERAIO'), (87, '2', 'IMPIEGATO')")
        Dim Voci As List(Of String) = Nothing

        ' The combo's data source is read late-bound, and each item's CD is expected in the form
        ' "Codice - Descrizione".
        ConDipendente(87, 9, New Dictionary(Of Type, Action(Of Form)), Sub(f) Voci = CType(Trova(Of cmbQualifiche)(f, "CBDP133").ItemsDataSource, IEnumerable).Cast(Of Object).Select(Function(o) CStr(o.CD)).ToList)

        ' "0 - Non specificata" is not in Z_TabQualifiche, so the form adds it ahead of the
        ' employer's qualifications, which follow in code order.
        Assert.Equal({"0 - Non specificata", "1 - OPERAIO", "2 - IMPIEGATO"}, Voci)
    End Sub

End Class
