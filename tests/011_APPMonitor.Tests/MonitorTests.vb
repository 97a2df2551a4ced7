Imports System.Data.SqlClient
Imports System.Reflection
Imports APP_Monitor
Imports TestSupport
Imports Xunit

' 011 against the SQL Server stand-in (db/, with its user 7) and, for the invoicing guide's FattureInCloud jobs, the stand-in of
' stubs/Web. The program's globals (module G_ConstVar) are set as mdlUtilita.main and Form1_Load set them.
Public Class MonitorTests
    Implements IDisposable

    ''' <summary>
    ''' These are written into the program's static globals by the constructor, so every program
    ''' call in a test reads these two databases.
    ''' </summary>
    Private ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private ReadOnly csEro As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
    ''' <summary>
    ''' The program's assembly, searched by name for G_ConstVar, mdlUtilita and MdlGestioneEventi,
    ''' which the tests reach only by reflection.
    ''' </summary>
    Private ReadOnly programma As Assembly = GetType(frmMonitor).Assembly
    ''' <summary>
    ''' Texts of the message boxes the timer answered. Tests clear it before an action, wait on it
    ''' to see an async step finish, and print it in failure messages.
    ''' </summary>
    Private ReadOnly messaggi As New List(Of String)
    ''' <summary>
    ''' This timer is a Windows Forms timer, so it ticks only while this thread pumps messages: in
    ''' Show, in Attendi's DoEvents, or inside a modal loop. Those are exactly the moments a message
    ''' box can be open.
    ''' </summary>
    Private ReadOnly risposte As New Timer With {.Interval = 100}
    ''' <summary>
    ''' Created only by FattureInCloud(). porta keeps its port so a test can stop the service and
    ''' start it again at the same address.
    ''' </summary>
    Private servizio As Stubs.Web.FattureInCloudService
    Private porta As Integer

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test gets the globals set again, user 7
    ''' as administrator, and its own answering timer. Flags a test switches on itself stay on in
    ''' the static module, because nothing here resets them.
    ''' </summary>
    Public Sub New()
        ' Fixed to it-IT so the program's date and number formatting does not depend on the
        ' machine running the tests.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        Globale("connectionString", csGen)
        Globale("connectionStringEro", csEro)
        Globale("globSVR", SqlStandIn.Shared.Server)
        ' The SQL rows the tests insert also carry IDUtente 7, so they belong to this user.
        ImpostaUtente(7, True)
        ' Every message box is answered Yes and its text kept.
        AddHandler risposte.Tick, Sub()
                                      ' The list is copied first because answering a modal box
                                      ' closes it, and that changes OpenForms while it is being
                                      ' walked.
                                      For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If f.GetType().Name.Contains("MessageBox") Then
                                              ' The message is collected from the box's control
                                              ' texts plus every private String field of the form.
                                              ' This way it is caught whether the text sits in a
                                              ' label or only in a field.
                                              messaggi.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & " " &
                                                           String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) c.GetValue(f))))
                                              ' Setting DialogResult on a modal form closes it and
                                              ' returns Yes to the code that showed it. Every
                                              ' question is therefore answered Yes, and a No path
                                              ' cannot be driven from these tests.
                                              f.DialogResult = DialogResult.Yes
                                          End If
                                      Next
                                  End Sub
        risposte.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        risposte.Stop()
        ' Null-conditional because the service exists only in tests that called FattureInCloud().
        servizio?.Dispose()
    End Sub

    Private Sub Globale(ByVal nome As String, ByVal valore As Object)
        ' The fields are shared, so the target is Nothing. The name must match a public field
        ' exactly, or GetField returns Nothing and the call fails with NullReferenceException.
        programma.GetType("APP_Monitor.G_ConstVar").GetField(nome).SetValue(Nothing, valore)
    End Sub

    ' The user as the program reads it (the registry values that 027 writes, re-read on each resize) and its role.
    Private Sub ImpostaUtente(ByVal id As Integer, ByVal amministratore As Boolean)
        ' SaveSetting writes under the current user's VB and VBA Program Settings key, which is
        ' the registry place the program re-reads.
        SaveSetting("ZalberixPagPLUS", "Settings", "IDutente", id.ToString())
        SaveSetting("ZalberixPagPLUS", "Settings", "User", "MONITOR")
        ' The same values also go straight into the module's Utente structure, so code that reads
        ' the structure without re-reading the registry sees them too.
        Struttura("Utente", "IDutente", id)
        Struttura("Utente", "Nome", "MONITOR")
        Struttura("Utente", "adminGAF", amministratore)
    End Sub

    ' Sets a field of one of the module's structures in place.
    Private Sub Struttura(ByVal variabile As String, ByVal campo As String, ByVal valore As Object)
        Dim v = programma.GetType("APP_Monitor.G_ConstVar").GetField(variabile)
        ' GetValue on a structure field would return a boxed copy, and setting a field on that
        ' copy would leave the module's variable unchanged. The assignment expression instead
        ' writes Field(Field(shared variable)) directly.
        Dim assegna = Linq.Expressions.Expression.Assign(Linq.Expressions.Expression.Field(Linq.Expressions.Expression.Field(Nothing, v), campo), Linq.Expressions.Expression.Constant(valore))
        ' The value becomes a constant of its own runtime type. That type must be assignable to
        ' the field's type, or Expression.Assign throws ArgumentException, so for example an
        ' Integer ID and a Boolean flag have to match those fields.
        Linq.Expressions.Expression.Lambda(Of Action)(assegna).Compile()()
    End Sub

    Private Shared Function Membro(ByVal o As Object, ByVal nome As String) As Object
        ' Form controls and typed datasets are reached as properties, public or not. A wrong name
        ' ends in NullReferenceException. The result is Object, so callers such as Membro(f,
        ' "numQuantita").Value = 2 work through late binding.
        Return o.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(o)
    End Function

    Private Shared Function Chiama(ByVal o As Object, ByVal nome As String, ByVal ParamArray argomenti() As Object) As Object
        ' Looks the method up by name, non-public included. ParamArray packs the arguments, so
        ' click handlers get (Nothing, EventArgs.Empty) and parameterless methods get none. An
        ' overloaded name makes GetMethod throw AmbiguousMatchException.
        Return o.GetType().GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(o, argomenti)
    End Function

    ''' <summary>
    ''' Inside this class, this Leggi, which returns a whole table, and the Esegui below are the
    ''' ones called, not the module's scalar versions. The adapter opens and closes the connection
    ''' itself.
    ''' </summary>
    Private Shared Function Leggi(ByVal cs As String, ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using da As New SqlDataAdapter(sql, cs)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Runs the commands in order on one connection, so each sees the deletes and inserts before
    ''' it. There is no transaction: a failing command leaves the earlier ones applied.
    ''' </summary>
    Private Shared Sub Esegui(ByVal cs As String, ByVal ParamArray comandi() As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            For Each sql As String In comandi
                Using cmd As New SqlCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Polls with DoEvents so this thread's timers and awaited continuations can run meanwhile.
    ''' After the timeout it returns silently and leaves the failure to the next assert. For
    ''' example, Attendi(..., 5) gives up after 5 seconds instead of 30.
    ''' </summary>
    Private Shared Sub Attendi(ByVal condizione As Func(Of Boolean), Optional ByVal secondi As Integer = 30)
        Dim fine = Date.Now.AddSeconds(secondi)
        While Not condizione() AndAlso Date.Now < fine
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ' The result of a call to the stand-in, with the messages pumped meanwhile: once a form has been made on the
    ' test's thread, its awaits come back through that thread's message queue.
    Private Shared Function Risultato(Of T)(ByVal chiamata As Task(Of T)) As T
        ' Reading Result straight away would block the very thread whose queue the continuation
        ' needs. Pumping until IsCompleted comes first, and Result then returns the value or
        ' rethrows the failure inside an AggregateException.
        Attendi(Function() chiamata.IsCompleted)
        Return chiamata.Result
    End Function

    Private Shared Function Lavoro(ByVal cs As Guid, ByVal giorni As Integer, ByVal stato As Integer) As String
        ' One job of user 7, dated giorni days before now, with status stato and AvvisaMonitor 1.
        ' For example, Lavoro(g, 20, 2000) is a job 20 days old with Stato 2000. The tests use 0
        ' for a queued job and 2000 for a finished one.
        Return String.Format("INSERT INTO Y_ChiamateServer (CodiceSessione, IDUtente, Archivio, Attivita, Priorita, ElencoErog, Parametri, DataInserimento, Stato, AvvisaMonitor) " &
                             "VALUES ('{0}', 7, 'APWCORRENTE', 1, 0, '001', '', DATEADD(DAY, -{1}, GETDATE()), {2}, 1)", cs, giorni, stato)
    End Function

    Private Function FattureInCloud() As FattureInCloud.FattureInCloud
        servizio = New Stubs.Web.FattureInCloudService()
        ' Port 0 lets the system pick a free loopback port. The listener is stopped at once only
        ' to learn that number, which the service then binds.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start() : porta = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        servizio.Start(porta)
        ' The FattureInCloud library's settings point EndPointURL2 at that port, and the same
        ' token and company ID go into the program's ficParametri structure. The program's forms
        ' and the client returned below thus talk to the same service.
        Dim impostazioni = GetType(FattureInCloud.FattureInCloud).Assembly.GetType("FattureInCloud.My.MySettings").GetProperty("Default").GetValue(Nothing)
        CType(impostazioni, Configuration.ApplicationSettingsBase)("EndPointURL2") = "http://127.0.0.1:" & porta
        Struttura("ficParametri", "Token", "token")
        Struttura("ficParametri", "CompanyID", "1")
        ' The tests' own client, used to seed clients and invoices and to read back what the
        ' program uploaded.
        Return New FattureInCloud.FattureInCloud("", "", "token", "1")
    End Function

    <Fact>
    Public Sub Monitor_ElencaIlLavoroInCodaEQuelloFinito_EMarcaAvvisatoIlFinito()
        Dim inCoda = Guid.NewGuid(), finito = Guid.NewGuid()
        ' Emptying both tables first makes these two jobs, one queued and one finished, the only
        ' rows, so the count of 2 below is exact.
        Esegui(csGen, "DELETE FROM Y_Monitor", "DELETE FROM Y_ChiamateServer", Lavoro(inCoda, 0, 0), Lavoro(finito, 0, 2000))

        ' The monitor part on (A_TBConf Servizio): the window's Load starts it.
        Globale("abilitazioneMonitor", True)
        Using f As New frmMonitor
            ' Show runs Load, so the enabling flag must be set before it.
            f.Show()
            ' Avvisi is called directly rather than waited for, so the test does not depend on its
            ' timing.
            Chiama(f, "Avvisi")
            Assert.Empty(messaggi)
            Dim elenco = CType(Membro(Membro(f, "APWGENDataSet"), "vw_Y_ChiamateServer"), DataTable)
            Assert.Equal(2, elenco.Rows.Count)
            ' Sorted, so the order of the grid's rows does not matter. TStato is the status text
            ' of Stato 2000 and 0.
            Assert.Equal({"Completata", "In coda"}, elenco.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TStato"))).OrderBy(Function(s) s).ToArray())
        End Using

        Dim avvisi = Leggi(csGen, "SELECT CodiceSessione, AvvisaMonitor FROM Y_ChiamateServer")
        ' Only the finished job has its flag cleared by the monitor; the queued one still asks to
        ' be announced.
        Assert.False(CBool(avvisi.Select("CodiceSessione = '" & finito.ToString() & "'")(0)("AvvisaMonitor")))
        Assert.True(CBool(avvisi.Select("CodiceSessione = '" & inCoda.ToString() & "'")(0)("AvvisaMonitor")))
    End Sub

    ' The ribbon's first tab (Monitor), selected as the window shows, turns the pages to the monitor's.
    <Fact>
    Public Sub AllApertura_LaSchedaMonitorMostraLaPaginaDelMonitor()
        Globale("abilitazioneMonitor", True)
        Using f As New frmMonitor
            f.Show()
            ' Right after Show, the first ribbon tab is selected and TabControl1 is on the
            ' monitor's page.
            Assert.Equal(0, CType(Membro(f, "C1Ribbon1"), C1.Win.C1Ribbon.C1Ribbon).SelectedTabIndex)
            Assert.Same(Membro(f, "tabC_Monitor"), CType(Membro(f, "TabControl1"), TabControl).SelectedTab)
        End Using
    End Sub

    ' An invoicing-guide administrator (Livello bit 27) opens the Listini tab: the standard price list is loaded.
    <Fact>
    Public Sub GuidaAllaFattura_SchedaListini_CaricaIlListinoStandard()
        Globale("abilitazioneGuidaAllaFattura", True)
        ' User 7 gets Livello 134217728, which is 2 to the power 27. There is one standard
        ' activity and no employer-specific price.
        Esegui(csGen, "DELETE FROM GF_Listino", "DELETE FROM GF_Attivita", "UPDATE A_Utenti SET Livello = 134217728 WHERE IDUtente = 7",
               "INSERT INTO GF_Attivita (Descrizione, Prezzo, isPeriodo, isPercentuale) VALUES ('Consulenza', 50, 0, 0)")
        ' The Finally puts Livello back to 0 and the flag back to False. The database and the
        ' module's shared globals outlive this test instance, and later tests must not inherit
        ' them.
        Try
            Using f As New frmMonitor
                f.Show()
                ' Selecting the ribbon tab is the only action: it must both switch the page and
                ' fill the list.
                CType(Membro(f, "C1Ribbon1"), C1.Win.C1Ribbon.C1Ribbon).SelectedTab = CType(Membro(f, "tabGuidaAllaFatturaL"), C1.Win.C1Ribbon.RibbonTab)
                Assert.Empty(messaggi)
                Assert.Same(Membro(f, "tabC_Listini"), CType(Membro(f, "TabControl1"), TabControl).SelectedTab)
                Dim listino = CType(Membro(Membro(f, "APWGEN_GF2"), "vw_GF_AttivitaListino"), DataTable)
                ' Single fails on zero rows as well as on more than one.
                Assert.Equal("Consulenza", listino.Rows.Cast(Of DataRow).Single()("Descrizione"))
            End Using
        Finally
            Esegui(csGen, "UPDATE A_Utenti SET Livello = 0 WHERE IDUtente = 7")
            Globale("abilitazioneGuidaAllaFattura", False)
        End Try
    End Sub

    ' The list of an employer (its own prices and the standard ones it lacks) comes in order of description.
    <Fact>
    Public Sub GuidaAllaFattura_ListinoDiUnErogante_InOrdineDiDescrizione()
        Esegui(csGen, "DELETE FROM GF_AttivitaSvolte", "DELETE FROM GF_Listino", "DELETE FROM GF_Attivita",
               "INSERT INTO GF_Attivita (Descrizione, Prezzo, isPeriodo, isPercentuale) VALUES ('Zeta', 50, 0, 0)",
               "INSERT INTO GF_Attivita (Descrizione, Prezzo, isPeriodo, isPercentuale) VALUES ('Beta', 50, 0, 0)",
               "INSERT INTO GF_Attivita (Descrizione, Prezzo, isPeriodo, isPercentuale) VALUES ('Alfa', 50, 0, 0)",
               "INSERT INTO GF_Listino (IDattivita, CodErogante, Prezzo) SELECT ID, 1, 40 FROM GF_Attivita WHERE Descrizione = 'Alfa'")
        Dim ta As New APWGEN_GFTableAdapters.vw_GF_AttivitaListinoTableAdapter
        ' The typed adapter is used off any form. Its Connection is reached with Membro and
        ' pointed at csGen.
        CType(Membro(ta, "Connection"), SqlConnection).ConnectionString = csGen
        Dim dt As New APWGEN_GF.vw_GF_AttivitaListinoDataTable
        ta.FillByErog(dt, 1)
        ' FillByErog into an existing table and GetDataByErog returning a new one must both give
        ' Alfa, with employer 1's price 40, then Beta and Zeta. This holds even though they were
        ' inserted as Zeta, Beta, Alfa.
        For Each t In {dt, ta.GetDataByErog(1)}
            Assert.Equal({"Alfa", "Beta", "Zeta"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Descrizione"))).ToArray())
        Next
    End Sub

    <Fact>
    Public Sub DettaglioLavoro_RimuoviAttivita_EseguiDE_ChiamateServer()
        Dim cs = Guid.NewGuid()
        ' One finished job with one Y_Monitor row under the same session code.
        Esegui(csGen, "DELETE FROM Y_Monitor", "DELETE FROM Y_ChiamateServer", Lavoro(cs, 0, 2000),
               "INSERT INTO Y_Monitor (CodiceSessione, CodErogante, CodDipendente, Stato) VALUES ('" & cs.ToString() & "', 1, 1, 2000)")
        ' The user switches to 0 for this test only, since the next test's constructor sets 7
        ' again.
        ImpostaUtente(0, True)

        Using f As New frmLogDettaglio(cs)
            ' The remove handler is called directly on the unshown form. Any confirmation it asks
            ' is answered Yes by the timer.
            Chiama(f, "btnRimuoviAttività_Click", Nothing, EventArgs.Empty)
        End Using

        ' Both the job and its monitor row are gone.
        Assert.Equal(0, Leggi(csGen, "SELECT * FROM Y_ChiamateServer").Rows.Count)
        Assert.Equal(0, Leggi(csGen, "SELECT * FROM Y_Monitor").Rows.Count)
    End Sub

    <Fact>
    Public Sub AllAvvio_EliminaILavoriPiuVecchiDiMonitorGGGiorni()
        Dim vecchio = Guid.NewGuid(), recente = Guid.NewGuid()
        ' MonitorGG is 10 for user 0. The jobs are 20 and 2 days old, and each has a Y_Monitor
        ' row.
        Esegui(csGen, "DELETE FROM Y_Monitor", "DELETE FROM Y_ChiamateServer", "DELETE FROM A_TBConf WHERE Chiave = 'MonitorGG'",
               "INSERT INTO A_TBConf (Chiave, IDUtente, Valore) VALUES ('MonitorGG', 0, '10')",
               Lavoro(vecchio, 20, 2000), Lavoro(recente, 2, 2000),
               "INSERT INTO Y_Monitor (CodiceSessione, Stato) VALUES ('" & vecchio.ToString() & "', 2000)",
               "INSERT INTO Y_Monitor (CodiceSessione, Stato) VALUES ('" & recente.ToString() & "', 2000)")

        ' A shared module method, invoked with no target and no arguments.
        programma.GetType("APP_Monitor.mdlUtilita").GetMethod("EliminaEventiVecchi").Invoke(Nothing, Nothing)

        Dim rimasti = Leggi(csGen, "SELECT CodiceSessione FROM Y_ChiamateServer")
        ' 20 days is more than 10, so that job and its monitor row are deleted. The 2-day job
        ' stays in both tables.
        Assert.Equal(recente, CType(rimasti.Rows.Cast(Of DataRow).Single()(0), Guid))
        Assert.Equal(recente, CType(Leggi(csGen, "SELECT CodiceSessione FROM Y_Monitor").Rows.Cast(Of DataRow).Single()(0), Guid))
    End Sub

    <Fact>
    Public Sub GuidaAllaFattura_AttivitaAggiunta_PrezzoDalListinoDelClienteOppureStandard()
        ' Two employers, one standard activity at 50, and a list price of 40 for employer 1 only.
        ' User 7's employer links are cleared.
        Esegui(csEro, "DELETE FROM G_AnaErog WHERE CodErogante IN (1, 2)",
               "INSERT INTO G_AnaErog (CodErogante, Debr, Rags) VALUES (1, 'ALFA', 'ALFA SRL')",
               "INSERT INTO G_AnaErog (CodErogante, Debr, Rags) VALUES (2, 'BETA', 'BETA SRL')")
        Esegui(csGen, "DELETE FROM GF_AttivitaSvolte", "DELETE FROM GF_Listino", "DELETE FROM GF_Attivita", "DELETE FROM A_UtentiEroganti WHERE IdUtente = 7",
               "INSERT INTO GF_Attivita (Descrizione, Prezzo, isPeriodo, isPercentuale) VALUES ('Consulenza', 50, 0, 0)")
        Dim attivita = CInt(Leggi(csGen, "SELECT ID FROM GF_Attivita").Rows(0)(0))
        Esegui(csGen, "INSERT INTO GF_Listino (IDattivita, CodErogante, Prezzo) VALUES (" & attivita & ", 1, 40)")

        ' Each employer gets a fresh form with quantity 2. salva is called directly and returns an
        ' empty string on success, otherwise the error text.
        For Each erogante In {1, 2}
            Using f As New frmAddAttivitaSvolta
                f.Show()
                CType(Membro(f, "cmbErogante"), ComboBox).SelectedValue = erogante
                CType(Membro(f, "cmbAttivita"), ComboBox).SelectedValue = attivita
                Membro(f, "numQuantita").Value = 2
                Dim esito = Chiama(f, "salva")
                ' On failure, both the returned text and the answered boxes are shown.
                Assert.True(esito = "", esito & String.Join("|", messaggi))
            End Using
        Next

        Dim prezzi = Leggi(csGen, "SELECT CodErogante, Prezzo_Applicato FROM GF_AttivitaSvolte ORDER BY CodErogante")
        ' Ordered by employer: employer 1 gets its own 40, and employer 2, with no list price,
        ' gets the standard 50.
        Assert.Equal({40.0, 50.0}, prezzi.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("Prezzo_Applicato"))).ToArray())
    End Sub

    ' The employer ALFA (1) and the activity Consulenza, for the activities-done form; returns the activity's ID.
    Private Function AttivitaPerAlfa() As Integer
        ' Each caller starts from employer 1, one activity at 50, no list prices and no done
        ' activities.
        Esegui(csEro, "DELETE FROM G_AnaErog WHERE CodErogante = 1", "INSERT INTO G_AnaErog (CodErogante, Debr, Rags) VALUES (1, 'ALFA', 'ALFA SRL')")
        Esegui(csGen, "DELETE FROM GF_AttivitaSvolte", "DELETE FROM GF_Listino", "DELETE FROM GF_Attivita", "DELETE FROM A_UtentiEroganti WHERE IdUtente = 7",
               "INSERT INTO GF_Attivita (Descrizione, Prezzo, isPeriodo, isPercentuale) VALUES ('Consulenza', 50, 0, 0)")
        ' The only activity, so its ID is the one just inserted.
        Return CInt(Leggi(csGen, "SELECT ID FROM GF_Attivita").Rows(0)(0))
    End Function

    ' "Sì, altre attività per lo stesso erogante" (answered Yes): the second save is a second row, the first stays.
    <Fact>
    Public Sub AttivitaSvolta_SiAltreAttivita_LaSecondaEUnaNuovaRiga()
        Dim attivita = AttivitaPerAlfa()
        Using f As New frmAddAttivitaSvolta
            f.Show()
            CType(Membro(f, "cmbErogante"), ComboBox).SelectedValue = 1
            ' The activity is selected again on each pass, so the second save does not depend on
            ' what the form keeps after the first. The timer's Yes keeps the form open for the
            ' second save.
            For Each quantita In {2, 3}
                CType(Membro(f, "cmbAttivita"), ComboBox).SelectedValue = attivita
                Membro(f, "numQuantita").Value = quantita
                CType(Membro(f, "btnSalva"), Button).PerformClick()
            Next
        End Using

        Dim righe = Leggi(csGen, "SELECT CodErogante, Quantita FROM GF_AttivitaSvolte ORDER BY Quantita")
        ' Pairs of employer and quantity, ordered by quantity: one row with 2 and one with 3, both
        ' of employer 1.
        Assert.Equal({"1:2", "1:3"}, righe.Rows.Cast(Of DataRow).Select(Function(r) r("CodErogante") & ":" & CInt(r("Quantita"))).ToArray())
    End Sub

    ' Change: the form shows the row's employer and activity, and saves the new quantity on the same row.
    <Fact>
    Public Sub AttivitaSvolta_Modifica_MostraEroganteEAttivitaESalva()
        AttivitaPerAlfa()
        ' An existing done activity of ALFA, Consulenza, quantity 2, at the standard price.
        Esegui(csGen, "INSERT INTO GF_AttivitaSvolte (CodErogante, DataInserimento, IdUtente, Attivita, Quantita, IsPeriodo, Periodo, Fatturato, Prezzo_Standard, Prezzo_Applicato) VALUES (1, '2026-03-02 10:30', 7, 'Consulenza', 2, 0, '01/03/2026', 0, 50, 50)")
        Dim id = CInt(Leggi(csGen, "SELECT ID FROM GF_AttivitaSvolte").Rows(0)(0))

        ' Given an ID, the form opens that row for change instead of starting empty.
        Using f As New frmAddAttivitaSvolta(id)
            f.Show()
            Assert.Equal("ALFA", CType(Membro(f, "cmbErogante"), ComboBox).Text)
            Assert.Equal("Consulenza", CType(Membro(f, "cmbAttivita"), ComboBox).Text)
            Membro(f, "numQuantita").Value = 5
            CType(Membro(f, "btnSalva"), Button).PerformClick()
        End Using

        Assert.DoesNotContain(messaggi, Function(m) m.Contains("Inserire"))
        ' Still one row with the same ID, employer and activity, now with quantity 5: an update in
        ' place, not a second insert.
        Dim riga = Leggi(csGen, "SELECT ID, CodErogante, Attivita, Quantita FROM GF_AttivitaSvolte").Rows.Cast(Of DataRow).Single()
        Assert.Equal({id.ToString(), "1", "Consulenza", "5"}, {riga("ID").ToString(), riga("CodErogante").ToString(), riga("Attivita").ToString(), CInt(riga("Quantita")).ToString()})
    End Sub

    <Fact>
    Public Sub FattureInCloud_CaricaClienti_CreaEPoiAggiornaPerPartitaIva()
        Dim fic = FattureInCloud()
        Esegui(csEro, "DELETE FROM G_AnaErog",
               "INSERT INTO G_AnaErog (CodErogante, Debr, Rags, PiCf, Piva, Coml) VALUES (3, 'GAMMA', 'GAMMA SRL', '01234567890', '01234567890', 'ROMA')")
        ' Answers the employer-selection form by selecting every employer and pressing btnEsegui.
        ' The Visible test skips a form that is listed in OpenForms but not yet shown.
        Dim scelta As New Timer With {.Interval = 200}
        AddHandler scelta.Tick, Sub()
                                    Dim sel = Application.OpenForms.OfType(Of frmSelezionaEroganti).FirstOrDefault()
                                    If sel IsNot Nothing AndAlso sel.Visible Then
                                        CType(sel.Controls.Find("cmdTuttiE", True)(0), Button).PerformClick()
                                        CType(Membro(sel, "btnEsegui"), Button).PerformClick()
                                    End If
                                End Sub
        scelta.Start()

        ' The monitor is never shown; the ribbon handler is invoked directly.
        Using f As New frmMonitor
            ' First run with GAMMA SRL, then the name changes to GAMMA SPA. The second load must
            ' update the same client instead of adding another.
            For Each ragioneSociale In {"GAMMA SRL", "GAMMA SPA"}
                Esegui(csEro, "UPDATE G_AnaErog SET Rags = '" & ragioneSociale & "' WHERE CodErogante = 3")
                ' Cleared so that the wait below sees only this run's message.
                messaggi.Clear()
                Chiama(f, "rbn_GaF_CaricaClientiFiC_Click", Nothing, EventArgs.Empty)
                Attendi(Function() messaggi.Count > 0)
                Assert.True(String.Join(" ", messaggi).Contains("correttamente"), String.Join("|", messaggi))
            Next
        End Using
        scelta.Stop()

        ' Single confirms one client only, and it carries the second run's name.
        Dim clienti = CType(Risultato(fic.ClienteListaV2()).data, IList(Of FattureInCloud.ClienteLimitatoV2))
        Assert.Equal("GAMMA SPA", clienti.Single().name)
    End Sub

    <Fact>
    Public Sub FattureInCloud_NuovaFattura_PrendeIlNumeroSuccessivo()
        Dim fic = FattureInCloud()
        Dim oggi = Date.Today.ToString("yyyy-MM-dd")
        Risultato(fic.ClienteInserisciV2(New FattureInCloud.ClienteV2Send With {.name = "GAMMA SRL", .vat_number = "01234567890", .tax_code = "01234567890"}))
        ' The service already holds one invoice dated today, so the next number is 2 of this year.
        Risultato(fic.FatturaNuovoV2(New FattureInCloud.DocumentoEmessoV2 With {.type = "invoice", .[date] = oggi}))
        Esegui(csEro, "DELETE FROM G_AnaErog",
               "INSERT INTO G_AnaErog (CodErogante, Debr, Rags, PiCf, Piva) VALUES (3, 'GAMMA', 'GAMMA SRL', '01234567890', '01234567890')")
        Esegui(csGen, "DELETE FROM GF_AttivitaSvolte",
               "INSERT INTO GF_AttivitaSvolte (CodErogante, DataInserimento, IdUtente, Attivita, Quantita, IsPeriodo, Periodo, Fatturato, Prezzo_Applicato) VALUES (3, GETDATE(), 7, 'Consulenza', 2, 0, '01/03/2026', 0, 40)")
        Dim id = Leggi(csGen, "SELECT ID FROM GF_AttivitaSvolte").Rows(0)(0).ToString()

        ' Opened on a list of activity IDs and employer 3.
        Using f As New frmFicFatture(New List(Of String) From {id}, 3)
            f.Show()
            Dim carica = CType(Membro(f, "btnCaricaFattura"), Button)
            ' The form prepares itself asynchronously; the load button is usable only once it is
            ' ready.
            Attendi(Function() carica.Visible AndAlso carica.Enabled)
            carica.PerformClick()
            Attendi(Function() messaggi.Count > 0)
        End Using

        ' The number given by the service is stored back on the activity as number slash year.
        Assert.Equal("2/" & Date.Today.Year, Leggi(csGen, "SELECT FatturaNumero FROM GF_AttivitaSvolte").Rows(0)(0))
    End Sub

    ' No payment method chosen (the blank entry of the list): the document is uploaded without one and the activity marked.
    <Fact>
    Public Sub CaricaFattura_SenzaModalitaDiPagamento_CaricaSenzaMetodo()
        Dim fic = FattureInCloud()
        Risultato(fic.ClienteInserisciV2(New FattureInCloud.ClienteV2Send With {.name = "GAMMA SRL", .vat_number = "01234567890", .tax_code = "01234567890"}))
        Esegui(csEro, "DELETE FROM G_AnaErog", "INSERT INTO G_AnaErog (CodErogante, Debr, Rags, PiCf, Piva) VALUES (3, 'GAMMA', 'GAMMA SRL', '01234567890', '01234567890')")
        Esegui(csGen, "DELETE FROM GF_AttivitaSvolte",
               "INSERT INTO GF_AttivitaSvolte (CodErogante, DataInserimento, IdUtente, Attivita, Quantita, IsPeriodo, Periodo, Fatturato, Prezzo_Applicato) VALUES (3, GETDATE(), 7, 'Consulenza', 2, 0, '01/03/2026', 0, 40)")
        Dim id = Leggi(csGen, "SELECT ID FROM GF_AttivitaSvolte").Rows(0)(0).ToString()

        Using f As New frmFicFatture(New List(Of String) From {id}, 3)
            f.Show()
            Dim carica = CType(Membro(f, "btnCaricaFattura"), Button)
            Attendi(Function() carica.Visible AndAlso carica.Enabled)
            ' Index 0 is the blank entry, so no payment method is chosen. The PDF detail export is
            ' turned off so the upload is the only step.
            CType(Membro(f, "cmbModPagamento"), ComboBox).SelectedIndex = 0
            CType(Membro(f, "chkEsportaDettaglioPDF"), CheckBox).Checked = False
            carica.PerformClick()
            Attendi(Function() messaggi.Count > 0)
        End Using

        Assert.True(messaggi.Any(Function(m) m.Contains("successo")), String.Join("|", messaggi))
        Assert.Equal("1/" & Date.Today.Year, Leggi(csGen, "SELECT FatturaNumero FROM GF_AttivitaSvolte").Rows(0)(0))
        ' FIC_GET returns raw JSON. Single over the array also proves that exactly one document
        ' was uploaded.
        Dim documento = Newtonsoft.Json.Linq.JArray.Parse(Risultato(fic.FIC_GET("/c/1/issued_documents"))).Single()
        Assert.Equal(0, CInt(documento("payment_method")("id")))
    End Sub

    ' The previous year chosen and then the current one again: the document date is back in the current year (today).
    <Fact>
    Public Sub CaricaFattura_AnnoPrecedenteEPoiCorrente_DataDelDocumentoOggi()
        Dim fic = FattureInCloud()
        Risultato(fic.ClienteInserisciV2(New FattureInCloud.ClienteV2Send With {.name = "GAMMA SRL", .vat_number = "01234567890", .tax_code = "01234567890"}))
        Esegui(csEro, "DELETE FROM G_AnaErog", "INSERT INTO G_AnaErog (CodErogante, Debr, Rags, PiCf, Piva) VALUES (3, 'GAMMA', 'GAMMA SRL', '01234567890', '01234567890')")
        Dim data As DateTimePicker = Nothing
        ' Opened with an empty activity list: only the date handling is exercised.
        Using f As New frmFicFatture(New List(Of String), 3)
            f.Show()
            Dim carica = CType(Membro(f, "btnCaricaFattura"), Button)
            Attendi(Function() carica.Visible AndAlso carica.Enabled)
            data = CType(Membro(f, "dtDataDocumento"), DateTimePicker)
            ' Previous year, then the current one. Each change waits up to 5 seconds for the date
            ' picker's year to follow the combo.
            For Each anno In {Date.Today.Year - 1, Date.Today.Year}
                CType(Membro(f, "cmbAnno"), ComboBox).Text = anno.ToString()
                Attendi(Function() data.Value.Year = anno, 5)
            Next
            Assert.Equal(Date.Today, data.Value.Date)
        End Using
        Assert.DoesNotContain(messaggi, Function(m) m.Contains("impostaDate"))
    End Sub

    ' The invoice form as the monitor opens it (Carica fattura on two activities chosen in its grid): the total row sums
    ' Totale (2 x 40 + 1 x 50) and the net price starts at it.
    <Fact>
    Public Sub CaricaFattura_DalMonitor_PrezzoNettoETotaleDalleAttivita()
        Dim fic = FattureInCloud()
        Risultato(fic.ClienteInserisciV2(New FattureInCloud.ClienteV2Send With {.name = "GAMMA SRL", .vat_number = "01234567890", .tax_code = "01234567890"}))
        Esegui(csEro, "DELETE FROM G_AnaErog", "INSERT INTO G_AnaErog (CodErogante, Debr, Rags, PiCf, Piva) VALUES (3, 'GAMMA', 'GAMMA SRL', '01234567890', '01234567890')")
        Esegui(csGen, "DELETE FROM GF_AttivitaSvolte", "UPDATE A_Utenti SET Livello = 134217728 WHERE IDUtente = 7",
               "INSERT INTO GF_AttivitaSvolte (CodErogante, DataInserimento, IdUtente, Attivita, Quantita, IsPeriodo, Periodo, Fatturato, Prezzo_Applicato) VALUES (3, GETDATE(), 7, 'Consulenza', 2, 0, '01/03/2026', 0, 40)",
               "INSERT INTO GF_AttivitaSvolte (CodErogante, DataInserimento, IdUtente, Attivita, Quantita, IsPeriodo, Periodo, Fatturato, Prezzo_Applicato) VALUES (3, GETDATE(), 7, 'Elaborazione', 1, 0, '01/03/2026', 0, 50)")
        Globale("abilitazioneGuidaAllaFattura", True)
        Dim netto As Object = Nothing, totale As Object = Nothing
        ' The invoice form is read inside the tick because it is opened from the ribbon handler.
        ' The 60-second deadline makes the tick read and close the form even if its load button
        ' never shows.
        Dim fattura As New Timer With {.Interval = 200}, fine = Date.Now.AddSeconds(60)
        AddHandler fattura.Tick, Sub()
                                     Dim ff = Application.OpenForms.OfType(Of frmFicFatture).FirstOrDefault()
                                     ' The tick fires only once the invoice form is open and
                                     ' either its load button is visible or the deadline has
                                     ' passed.
                                     If ff IsNot Nothing AndAlso (CType(Membro(ff, "btnCaricaFattura"), Button).Visible OrElse Date.Now > fine) Then
                                         Dim g = CType(Membro(ff, "gridFlex_AttivitaSvolte"), C1.Win.C1FlexGrid.C1FlexGrid)
                                         netto = Membro(ff, "numPrezzo_Netto").Value
                                         ' Column 18 of the last row is the total row's Totale
                                         ' cell.
                                         totale = g(g.Rows.Count - 1, 18)
                                         ff.Close()
                                     End If
                                 End Sub
        fattura.Start()
        Try
            Using f As New frmMonitor
                f.Show()
                Dim g = CType(Membro(f, "gridFlex_GaF_AttivitaSvolte"), C1.Win.C1FlexGrid.C1FlexGrid)
                ' Selects grid rows 1 and 2, the two inserted activities, before the invoice load
                ' is started.
                g.Select(1, 1, 2, 1)
                Chiama(f, "rbn_GaF_CaricaFattureFiC_Click", Nothing, EventArgs.Empty)
            End Using
        Finally
            fattura.Stop()
            Esegui(csGen, "UPDATE A_Utenti SET Livello = 0 WHERE IDUtente = 7")
            Globale("abilitazioneGuidaAllaFattura", False)
        End Try
        ' 2 x 40 + 1 x 50 gives 130, both in the total row and as the starting net price.
        Assert.Equal(130.0, CDbl(totale))
        Assert.Equal(130.0, CDbl(netto))
    End Sub

    ' Connessione FiC from the monitor, connected and closed: the dialog is disposed once it closes (left to the finalizer,
    ' Mono's Form.Dispose ended the program).
    <Fact>
    Public Sub ConnessioneFiC_DalMonitor_IlDialogoChiusoESmaltito()
        ' The service is started only for its address and the token settings; the client is not
        ' needed.
        FattureInCloud()
        Dim dialogo As frmFiCconnessione = Nothing
        Dim connetti As New Timer With {.Interval = 200}
        ' Presses Connetti once per dialog instance. dialogo remembers the instance, so later
        ' ticks on the same dialog do nothing, and the assert can check it afterwards.
        AddHandler connetti.Tick, Sub()
                                      Dim d = Application.OpenForms.OfType(Of frmFiCconnessione).FirstOrDefault()
                                      If d IsNot Nothing AndAlso d IsNot dialogo Then
                                          dialogo = d
                                          CType(Membro(d, "btnConnetti"), Button).PerformClick()
                                      End If
                                  End Sub
        connetti.Start()
        Using f As New frmMonitor
            f.Show()
            Chiama(f, "rbn_GaF_ConnessioneFiC_Click", Nothing, EventArgs.Empty)
        End Using
        connetti.Stop()
        Assert.Contains(messaggi, Function(m) m.Contains("stabilita"))
        ' The dialog seen by the timer was disposed after it closed.
        Assert.True(dialogo.IsDisposed)
    End Sub

    ' Single line with a 10% surcharge, uploaded again after an attempt that found the service down: the document
    ' carries the surcharged net once (100 -> 110) and one payment.
    <Fact>
    Public Sub CaricaFattura_RiprovataDopoUnErrore_MaggiorazioneEPagamentoUnaVolta()
        Dim fic = FattureInCloud()
        Risultato(fic.ClienteInserisciV2(New FattureInCloud.ClienteV2Send With {.name = "GAMMA SRL", .vat_number = "01234567890", .tax_code = "01234567890"}))
        Esegui(csEro, "DELETE FROM G_AnaErog", "INSERT INTO G_AnaErog (CodErogante, Debr, Rags, PiCf, Piva) VALUES (3, 'GAMMA', 'GAMMA SRL', '01234567890', '01234567890')")
        ' The 10% activity is percentual (isPercentuale 1). The one done activity is Consulenza,
        ' quantity 1 at 100.
        Esegui(csGen, "DELETE FROM GF_AttivitaSvolte", "DELETE FROM GF_Listino", "DELETE FROM GF_Attivita",
               "INSERT INTO GF_Attivita (Descrizione, Prezzo, isPeriodo, isPercentuale) VALUES ('Spese generali', 10, 0, 1)",
               "INSERT INTO GF_AttivitaSvolte (CodErogante, DataInserimento, IdUtente, Attivita, Quantita, IsPeriodo, Periodo, Fatturato, Prezzo_Applicato) VALUES (3, GETDATE(), 7, 'Consulenza', 1, 0, '01/03/2026', 0, 100)")
        Dim id = Leggi(csGen, "SELECT ID FROM GF_AttivitaSvolte").Rows(0)(0).ToString()

        Using f As New frmFicFatture(New List(Of String) From {id}, 3)
            f.Show()
            Dim carica = CType(Membro(f, "btnCaricaFattura"), Button)
            Attendi(Function() carica.Visible AndAlso carica.Enabled)
            ' Single line, the surcharge entry at index 1 of cmbPerc, and no PDF detail.
            CType(Membro(f, "rdbSingola"), RadioButton).Checked = True
            CType(Membro(f, "cmbPerc"), ComboBox).SelectedIndex = 1
            CType(Membro(f, "chkEsportaDettaglioPDF"), CheckBox).Checked = False
            ' The service is stopped so the first upload fails. It is then started again on the
            ' same port, and the second click must succeed from the same form state.
            servizio.Dispose()
            carica.PerformClick()
            Attendi(Function() messaggi.Any(Function(m) m.Contains("Errore durante la creazione")))
            servizio.Start(porta)
            carica.PerformClick()
            Attendi(Function() messaggi.Any(Function(m) m.Contains("successo")))
        End Using

        Dim documento = Newtonsoft.Json.Linq.JArray.Parse(Risultato(fic.FIC_GET("/c/1/issued_documents"))).Single()
        ' 100 plus 10% gives 110, so the surcharge was applied once across the two attempts.
        Assert.Equal(110D, CDec(documento("amount_net")))
        Assert.Single(documento("payments_list"))
    End Sub

    ' Ottieni Company ID with a token that the service does not know: the stored credentials stay as they were.
    <Fact>
    Public Sub ConnessioneFiC_TokenNonRiconosciuto_LeCredenzialiSalvateRestano()
        FattureInCloud()
        ' The stored credentials are token and company 1 for user 0.
        Esegui(csGen, "DELETE FROM A_TBConf WHERE Chiave IN ('fic_Token', 'fic_CompanyID')",
               "INSERT INTO A_TBConf (Chiave, IDUtente, Valore) VALUES ('fic_Token', 0, 'token')",
               "INSERT INTO A_TBConf (Chiave, IDUtente, Valore) VALUES ('fic_CompanyID', 0, '1')")
        Using d As New frmFiCconnessione
            d.Show()
            CType(Membro(d, "txtToken"), TextBox).Text = "sbagliato"
            ' Asks for the company ID with a token the service rejects.
            CType(Membro(d, "btnCompanyID"), Button).PerformClick()
            Attendi(Function() messaggi.Any(Function(m) m.Contains("non è stato riconosciuto")))
        End Using

        Dim salvate = Leggi(csGen, "SELECT Chiave, Valore FROM A_TBConf WHERE Chiave IN ('fic_Token', 'fic_CompanyID') ORDER BY Chiave")
        ' Ordered by key, both stored values are unchanged.
        Assert.Equal({"fic_CompanyID=1", "fic_Token=token"}, salvate.Rows.Cast(Of DataRow).Select(Function(r) r("Chiave") & "=" & r("Valore")).ToArray())
    End Sub

    ' The archive-table event has a code of its own, apart from the options change (34), and is logged with its text.
    <Fact>
    Public Sub RegistraEvento_ArchiviaTabPer_RegistraIlTestoPassato()
        ' The nested enum is named with a plus sign in reflection, and Enum.Parse turns the member
        ' name into its value.
        Dim evento = [Enum].Parse(programma.GetType("APP_Monitor.MdlGestioneEventi+E_Eventi"), "Reg_ArchiviaTabPer")
        ' Shared method invoked with its eight arguments in order: the event, -1, -1, the text, an
        ' empty string, False, Nothing and the archive name.
        programma.GetType("APP_Monitor.MdlGestioneEventi").GetMethod("RegistraEvento").Invoke(Nothing, {evento, -1, -1, "Tabella percipienti", "", False, Nothing, "APWCORRENTE"})

        ' Exactly one logged row has that event code and the passed text.
        Assert.Equal(1, Leggi(csGen, "SELECT IDRegistro FROM E_RegistroEventi WHERE IDEvento = " & CInt(evento) & " AND Descrizione = 'Tabella percipienti'").Rows.Count)
    End Sub

End Class
