Imports System.Globalization
Imports System.Threading
Imports DraveRix
Imports FeniceUCCore
Imports TestSupport
Imports Xunit

''' <summary>
''' The master-data forms (frmAnagraficaEroganti, frmAnagraficaPercipienti) as a user saves them: a box is typed into,
''' the toolbar's Conferma is clicked (the focus moves to it), then Chiudi. Message boxes are answered with their
''' first button and their text kept in Messaggi.
''' </summary>
Public Class AnagraficheTests

    ''' <summary>
    ''' Init receives all three connection strings, but the tests seed only csLav.
    ''' </summary>
    Private ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
    Private ReadOnly csArch As String = SqlStandIn.Shared.ConnectionString("APWARCH1")
    ''' <summary>
    ''' xUnit builds a new instance for every test, so Messaggi starts empty each time.
    ''' </summary>
    Private ReadOnly Messaggi As New List(Of String)

    Public Sub New()
        ' The constructor runs before every test, so the forms format and parse numbers and dates
        ' with Italian conventions.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
    End Sub

    ''' <summary>
    ''' Runs Apri (which shows f) and Azione while message boxes are answered, then clicks Chiudi; returns whether
    ''' the form closed.
    ''' </summary>
    Private Function ConForm(ByVal f As Form, ByVal Apri As Action, ByVal Azione As Action) As Boolean
        ' The timer starts before Apri, so a box raised while the form loads is answered. A
        ' Windows Forms timer ticks only while this thread pumps messages: in DoEvents or inside a
        ' modal loop.
        Dim Risposte = Risponditore()
        Risposte.Start()
        Try
            Apri()
            ' DoEvents lets the newly shown form process its pending load messages before anything
            ' is typed into it.
            Application.DoEvents()
            Azione()
            Clicca(Pulsante(f, 2))
            Application.DoEvents()
            ' Success means the form is no longer visible once Chiudi has been clicked and the
            ' message queue drained.
            Return Not f.Visible
        Finally
            ' The timer is stopped and the form disposed even when an assert fails, so nothing is
            ' left over for the next test.
            Risposte.Stop()
            f.Dispose()
        End Try
    End Function

    ''' <summary>A timer that answers message boxes with their first button and keeps their text in Messaggi.</summary>
    Private Function Risponditore() As System.Windows.Forms.Timer
        Dim Risposte As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Risposte.Tick, Sub()
                                      ' ToList takes a snapshot, because answering a box closes it
                                      ' and changes OpenForms. The Tag marks a box already
                                      ' answered, so a box still visible on the next tick is not
                                      ' answered twice.
                                      For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList
                                          Dim d = m
                                          If TypeOf d Is frmMsgBox Then
                                              d.Tag = "risposto"
                                              Messaggi.Add(Trova(Of TextBox)(d, "txMex").Text)
                                              ' BeginInvoke posts the press so that it runs after
                                              ' the tick handler returns, not in the middle of the
                                              ' loop.
                                              d.BeginInvoke(Sub() Premi(Trova(Of Control)(d, "cmd_1")))
                                          ElseIf d.GetType.Name = "MessageBoxForm" Then
                                              d.Tag = "risposto"
                                              Messaggi.Add(CStr(d.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)))
                                              d.BeginInvoke(Sub() d.Controls.OfType(Of Button).First.PerformClick())
                                          End If
                                      Next
                                  End Sub
        Return Risposte
    End Function

    ''' <summary>
    ''' Runs the example host (its Main, as README starts it) on the employer form of Erog. The first form shown gets
    ''' the toolbar's button Tasto, the code picker gets Codice ticked and Conferma (Annulla with no Codice), message
    ''' boxes their first button, the next form Chiudi once no box is over it (an error thrown by the form closes it
    ''' too); returns the forms' titles.
    ''' </summary>
    Private Function ConOspite(ByVal Erog As Integer, ByVal Tasto As Integer, Optional ByVal Codice As String = "") As List(Of String)
        ' Titoli records each employer form's title in the order the forms appear. Errori collects
        ' failed button presses and is asserted empty once the host has ended.
        Dim Titoli As New List(Of String), Errori As New List(Of String)
        Dim Passi As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Passi.Tick, Sub()
                                   ' A form under a modal box is disabled, so the Enabled check
                                   ' skips it until the box closes.
                                   For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.Enabled AndAlso x.Tag Is Nothing).ToList
                                       If TypeOf d Is frmNuovoErogPerc Then
                                           d.Tag = "fatto"
                                           Dim Riga = Trova(Of DataGridView)(d, "DG1").Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) CStr(r.Cells(1).Value) = Codice)
                                           If Riga IsNot Nothing Then Riga.Cells(0).Value = True
                                           ' Riga is Nothing when no row's cell 1 equals Codice,
                                           ' and then cmd_2 is pressed instead of cmd_1.
                                           d.BeginInvoke(Sub() Premi(Trova(Of Control)(d, If(Riga Is Nothing, "cmd_2", "cmd_1"))))
                                       ElseIf TypeOf d Is frmAnagraficaEroganti Then
                                           d.Tag = "fatto"
                                           Titoli.Add(d.Text)
                                           ' Titoli.Count is read after Add. For example, with
                                           ' Tasto 3 the first employer form gets button 3, and
                                           ' the second and any later form get 2, Chiudi.
                                           Dim N = If(Titoli.Count = 1, Tasto, 2)
                                           d.BeginInvoke(Sub()
                                                             Try
                                                                 Premi(Pulsante(d, N))
                                                             Catch ex As Exception
                                                                 ' The inner exception's text is kept, and Chiudi is
                                                                 ' then pressed so the host can still end.
                                                                 Errori.Add(ex.InnerException.ToString)
                                                                 Premi(Pulsante(d, 2))
                                                             End Try
                                                         End Sub)
                                       End If
                                   Next
                               End Sub
        Dim Risposte = Risponditore()
        Passi.Start()
        Risposte.Start()
        Try
            ' The entry point gets the form name, a server connection string, the employer code
            ' and "1". It returns only when the host's forms are closed, so all clicks in the
            ' meantime come from the two timers.
            Reflection.Assembly.Load("DraveRixHost").EntryPoint.Invoke(Nothing, {New String() {"frmAnagraficaEroganti", "Data Source=" & SqlStandIn.Shared.Server & ";User ID=sa;Password=x", CStr(Erog), "1"}})
        Finally
            Passi.Stop()
            Risposte.Stop()
        End Try
        ' The errors are checked only after both timers have stopped.
        Assert.Empty(Errori)
        Return Titoli
    End Function

    Private Shared Function Pulsante(ByVal f As Form, ByVal N As Integer) As Control
        ' The toolbar buttons are named cmd_1, cmd_2 and so on inside the control named
        ' Pulsantiera.
        Return Trova(Of Control)(Trova(Of Control)(f, "Pulsantiera"), "cmd_" & N)
    End Function

    ''' <summary>A click as the mouse gives it: on a shown, enabled button, which takes the focus first.</summary>
    Private Shared Sub Clicca(ByVal Tasto As Control)
        Assert.True(Tasto.Visible AndAlso Tasto.Enabled, Tasto.Text & " is not there to click")
        ' Focus moves first, so the edited box's leave and validation events run before the click
        ' handler reads its value.
        Tasto.Focus()
        Premi(Tasto)
    End Sub

    Private Shared Sub Scrivi(ByVal f As Form, ByVal Nome As String, ByVal Testo As String)
        Dim Casella = Trova(Of Control)(f, Nome)
        ' The box gets the focus before its Text changes, so it is the active control that the
        ' later click takes the focus away from.
        Casella.Focus()
        Casella.Text = Testo
    End Sub

    <Fact>
    Public Sub Eroganti_ConfermaSalvaLeDueSchedeDellErogante_ChiudiChiude()
        ' Employer 93 has rows in both tables, because Conferma must update G_AnaErog (Rags) and
        ' G_AnaErog2 (SDI).
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, Piva) VALUES (93, 'VECCHIA SRL', '01234567897')")
        Esegui(csLav, "INSERT INTO G_AnaErog2 (CodErogante) VALUES (93)")
        Dim f As New frmAnagraficaEroganti

        Dim Chiuso = ConForm(f, Sub() f.Init(93, csLav, csGen, csArch, 1, New clsAbilitazioni, "test", "1.0"),
                             Sub()
                                 Scrivi(f, "TXRags", "NUOVA SRL")
                                 Scrivi(f, "TXSDI", "ABC1234")
                                 Clicca(Pulsante(f, 1))
                             End Sub)

        ' Not a single message box may appear: a validation warning would fail the test.
        Assert.Empty(Messaggi)
        Assert.Equal("NUOVA SRL", CStr(Leggi(csLav, "SELECT Rags FROM G_AnaErog WHERE CodErogante = 93")))
        Assert.Equal("ABC1234", CStr(Leggi(csLav, "SELECT SDI FROM G_AnaErog2 WHERE CodErogante = 93")))
        Assert.True(Chiuso)
    End Sub

    <Fact>
    Public Sub Percipienti_ConfermaSalvaLAnagraficaDelPercipiente_ChiudiChiude()
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (94, 9, 1, 'VERDI', 'ANNA')")
        Dim f As New frmAnagraficaPercipienti

        ' Level 256 lets the user save.
        Dim Chiuso = ConForm(f, Sub() f.Init(94, csLav, csGen, csArch, 1, New clsAbilitazioni, "test", LivelloUtente:=256),
                             Sub()
                                 ' Selecting employee 9 loads that employee's record before any
                                 ' field is edited.
                                 Trova(Of ucSelPerc)(f, "SelDip").SetPercipienteSelezionato(9)
                                 Application.DoEvents()
                                 Scrivi(f, "TXCogd", "VERDINI")
                                 Clicca(Pulsante(f, 1))
                             End Sub)

        Assert.Equal("VERDINI", CStr(Leggi(csLav, "SELECT Cogd FROM Z_AnaDP WHERE CodErogante = 94 AND CodDipendente = 9")))
        Assert.True(Chiuso)
    End Sub

    <Fact>
    Public Sub Eroganti_NuovoCreaLErogante_ELaSchedaSiRiapreSuDiEsso()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Debr) VALUES (70, 'PRIMA')")
        Esegui(csLav, "INSERT INTO G_AnaErog2 (CodErogante) VALUES (70)")

        ' Button 3 with code "071": the picker ticks 071 and the form reopens on 71. The title
        ' pads the code to three digits and ends with Debr, which is empty for the new employer.
        Dim Titoli = ConOspite(70, 3, "071")

        Assert.Equal(1, CInt(Leggi(csLav, "SELECT COUNT(*) FROM G_AnaErog2 WHERE CodErogante = 71")))
        Assert.Equal({"Dati generali - Erogante: 070 - PRIMA", "Dati generali - Erogante: 071 - "}, Titoli)
    End Sub

    <Fact>
    Public Sub Eroganti_DuplicaCopiaLErogante_ELaSchedaSiRiapreSullaCopia()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Debr, Rags) VALUES (72, 'SECONDA', 'SECONDA SRL')")
        Esegui(csLav, "INSERT INTO G_AnaErog2 (CodErogante, SDI) VALUES (72, 'XYZ1234')")

        ' Button 5 with code "073": both tables are copied from 72 to 73, as the Rags and SDI
        ' checks show.
        Dim Titoli = ConOspite(72, 5, "073")

        Assert.Equal("SECONDA SRL", CStr(Leggi(csLav, "SELECT Rags FROM G_AnaErog WHERE CodErogante = 73")))
        Assert.Equal("XYZ1234", CStr(Leggi(csLav, "SELECT SDI FROM G_AnaErog2 WHERE CodErogante = 73")))
        Assert.Equal("Dati generali - Erogante: 073 - SECONDA", Titoli.Last)
    End Sub

    <Fact>
    Public Sub Eroganti_EliminaCancellaLErogante_ELaSchedaSiRiapreSullErogante1()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Debr) VALUES (1, 'BASE')")
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Debr) VALUES (74, 'TERZA')")
        Esegui(csLav, "INSERT INTO G_AnaErog2 (CodErogante) VALUES (74)")

        ' With no Codice the picker, if it appears, is cancelled. Deleting 74 reopens the form on
        ' employer 1, so exactly two titles are expected.
        Dim Titoli = ConOspite(74, 4)

        Assert.Equal(0, CInt(Leggi(csLav, "SELECT COUNT(*) FROM G_AnaErog WHERE CodErogante = 74")))
        Assert.Equal("Dati generali - Erogante: 001 - BASE", Titoli.Last)
        Assert.Equal(2, Titoli.Count)
    End Sub

    <Fact>
    Public Sub Eroganti_NuovoAnnullato_LaSchedaSiRiapreSuUnErogante()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Debr) VALUES (75, 'QUINTA')")
        Esegui(csLav, "INSERT INTO G_AnaErog2 (CodErogante) VALUES (75)")

        ' With Codice empty the picker is cancelled, so only the title's shape is checked, not
        ' which employer it names.
        Dim Titoli = ConOspite(75, 3)

        Assert.Matches("^Dati generali - Erogante: \d{3} - ", Titoli.Last)
    End Sub

    <Fact>
    Public Sub Eroganti_EliminaDellErogante1_LaSchedaSiRiapreSuUnErogante()
        ' The NOT EXISTS guard keeps the seed from failing when employer 1 is already present.
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Debr) SELECT 1, 'BASE' WHERE NOT EXISTS (SELECT * FROM G_AnaErog WHERE CodErogante = 1)")
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Debr) VALUES (76, 'SESTA')")

        ' The employer deleted here is 1 itself, so the form cannot fall back to it. Only the
        ' title's shape is checked.
        Dim Titoli = ConOspite(1, 4)

        Assert.Equal(0, CInt(Leggi(csLav, "SELECT COUNT(*) FROM G_AnaErog WHERE CodErogante = 1")))
        Assert.Matches("^Dati generali - Erogante: \d{3} - ", Titoli.Last)
    End Sub

End Class
