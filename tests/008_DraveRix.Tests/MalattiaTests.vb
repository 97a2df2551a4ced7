Imports System.Globalization
Imports System.Threading
Imports DraveRix
Imports EvmeLin.Models
Imports FeniceUCCore
Imports TestSupport
Imports Xunit

''' <summary>
''' The sick-leave form (frmMalattia) on a made-up employee of employer 86 (INPS classification "1"), with an open
''' case 1 (1-10 March) and a case 2 (11-20 March) started as a new event.
''' </summary>
Public Class MalattiaTests

    ''' <summary>
    ''' The setup writes the combo entries to csGen, and the employer, employee and cases to csLav.
    ''' </summary>
    Private ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
    ''' <summary>
    ''' Shared so the constructor seeds only once for the class; the rows stay for every test, and a
    ''' change a test saves to case 2 is still there for the tests after it.
    ''' </summary>
    Private Shared Preparato As Boolean
    Private ReadOnly Messaggi As New List(Of String)

    Public Sub New()
        ' The culture is set before the early Return, so each test still gets it.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        If Preparato Then Return
        Preparato = True
        ' Three event codes are stored, but for classification "1" the first test expects only 1
        ' and 4, so the form has to leave code 2 out.
        Esegui(csGen, "INSERT INTO T_VociComboBox (Oggetto, Valore, Descrizione) VALUES ('cmbMalattiaCodEvento', '1', 'MALATTIA'), " &
               "('cmbMalattiaCodEvento', '2', 'TBC'), ('cmbMalattiaCodEvento', '4', 'MATERNITA'), " &
               "('cmbMalattiaTipoEvento', '1', 'INIZIO'), ('cmbMalattiaTipoEvento', '2', 'CONTINUAZIONE')")
        ' Chac '1' is the classification the event codes are filtered by.
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Chac) VALUES (86, '1')")
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (86, 3, 1, 'GIALLI', 'PIO', 'RSSMRA80A01H501U')")
        ' Case 1 has FineEvento 0 and covers 1-10 March; case 2 has FineEvento 1 and covers 11-20
        ' March; both have TN01 10 and TN28 0.
        Esegui(csLav, "INSERT INTO Z_TabMalattia (CodErogante, IDPratica, CodDipendente, CFis, Mese, Anno, CodEvento, TipoEvento, FineEvento, DT01, DT02, TN01, TN28, Ricalcola, ScaricoDati) " &
               "VALUES (86, 1, 3, 'RSSMRA80A01H501U', '03', '2025', 1, 1, 0, '01/03/2025', '10/03/2025', 10, 0, 1, 0), " &
               "(86, 2, 3, 'RSSMRA80A01H501U', '03', '2025', 1, 1, 1, '11/03/2025', '20/03/2025', 10, 0, 1, 0)")
    End Sub

    ''' <summary>
    ''' Opens the form on employer 86 and runs Azione once it is shown and active (focus moves work); message boxes get their first button.
    ''' </summary>
    Private Sub ConForm(ByVal Azione As Action(Of frmMalattia))
        ' Unlike the address tests, this timer answers only message boxes, and any other dialog is
        ' left open.
        Dim Risposte As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Risposte.Tick, Sub()
                                      For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList
                                          Dim d = m
                                          If TypeOf d Is frmMsgBox Then
                                              d.Tag = "risposto"
                                              Messaggi.Add(Trova(Of TextBox)(d, "txMex").Text)
                                              d.BeginInvoke(Sub() Premi(Trova(Of Control)(d, "cmd_1")))
                                          ElseIf d.GetType.Name = "MessageBoxForm" Then
                                              d.Tag = "risposto"
                                              ' For this kind of box, the text of every child
                                              ' control is joined, so the message is kept
                                              ' whichever control holds it.
                                              Messaggi.Add(String.Join(" ", d.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                              d.BeginInvoke(Sub() d.Controls.OfType(Of Button).First.PerformClick())
                                          End If
                                      Next
                                  End Sub
        Risposte.Start()
        Try
            Using f As New frmMalattia
                ' BeginInvoke defers Azione until the Shown handler has returned; the cmd_2 press
                ' in Finally closes the form even when Azione throws.
                AddHandler f.Shown, Sub() f.BeginInvoke(Sub()
                                                            Try
                                                                Azione(f)
                                                            Finally
                                                                Premi(Trova(Of Control)(Trova(Of Control)(f, "Pulsantiera"), "cmd_2"))
                                                            End Try
                                                        End Sub)
                ' The steps run from inside this call, through the Shown handler above.
                f.Init(86, csLav, csGen, 1, False, True)
            End Using
        Finally
            Risposte.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SceltaDipendente_CaricaCodiciEventoDelSuoInquadramentoEPratiche()
        Dim Codici As New List(Of String), Pratiche As New List(Of Object), Visibile As Boolean
        ConForm(Sub(f)
                    ' Selecting employee 3 is what loads the codes and cases read below.
                    Trova(Of ucSelPerc)(f, "SelDip").SetPercipienteSelezionato(3)
                    Application.DoEvents()
                    ' The codes sit on the inner cmbBox of the ucComboBox and are read late-bound
                    ' through CallByName.
                    Dim Voci = Trova(Of Control)(Trova(Of ucComboBox)(f, "CBCodEvento"), "cmbBox")
                    Codici.AddRange(CType(CallByName(Voci, "ItemsDataSource", CallType.Get), IEnumerable(Of TVociComboBox)).Select(Function(v) v.Valore))
                    Dim CB = Trova(Of ComboBox)(f, "CBPratiche")
                    Visibile = CB.Visible
                    ' IDPratica is read late-bound from each item, in list order.
                    Pratiche.AddRange(CB.Items.Cast(Of Object).Select(Function(i) CallByName(i, "IDPratica", CallType.Get)))
                End Sub)

        Assert.Empty(Messaggi)
        ' Only codes 1 and 4 are expected: the TBC entry (2) is not offered under classification
        ' "1".
        Assert.Equal({"1", "4"}, Codici.ToArray)
        Assert.True(Visibile)
        ' The newest case comes first: 2 (from 11 March) before 1.
        Assert.Equal(New Object() {2, 1}, Pratiche.ToArray)
    End Sub

    ' The day boxes (ucNI, TN prefix) show the loaded case and what the user types reaches the saved case.
    <Fact>
    Public Sub CaselleGiorni_MostranoLaPraticaESalvanoIlCambio()
        Dim Giorni As String = Nothing
        ConForm(Sub(f)
                    Trova(Of ucSelPerc)(f, "SelDip").SetPercipienteSelezionato(3)
                    Application.DoEvents()
                    ' This is TN01 of the loaded case, which is 10 in both seeded cases.
                    Giorni = Trova(Of Control)(f, "TNTN01").Text
                    Dim Casella = Trova(Of Control)(f, "TNTN30")
                    Casella.Focus()
                    Casella.Text = "4"
                    ' Focus moves to another day box before saving, as it would when a user leaves
                    ' the box.
                    Trova(Of Control)(f, "TNTN32").Focus()
                    Application.DoEvents()
                    Premi(Trova(Of Control)(Trova(Of Control)(f, "Pulsantiera"), "cmd_1"))
                End Sub)

        Assert.Equal("10", Giorni)
        ' The value lands on case 2, the case loaded on selection.
        Assert.Equal(4, CInt(Leggi(csLav, "SELECT TN30 FROM Z_TabMalattia WHERE CodErogante = 86 AND IDPratica = 2")))
    End Sub

    ' Chiudi with nothing touched leaves the stored case as it was (days, daily pay, amounts).
    <Fact>
    Public Sub Chiudi_LasciaLaPraticaComeSalvata()
        ' Employee 4 has a single case 3, so this test does not touch employee 3's cases.
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (86, 4, 1, 'NERI', 'EVA', 'NREVEA80A41H501X')")
        Esegui(csLav, "INSERT INTO Z_TabMalattia (CodErogante, IDPratica, CodDipendente, CFis, Mese, Anno, CodEvento, TipoEvento, FineEvento, DT01, DT02, TN01, TN04, TN28, ND18, ND20, ND32, Ricalcola, ScaricoDati) " &
               "VALUES (86, 3, 4, 'NREVEA80A41H501X', '03', '2025', 1, 1, 0, '01/03/2025', '10/03/2025', 10, 7, 0, 80, 560, 240, 1, 0)")
        ' The four columns are joined into one string, so one read compares them all before and
        ' after.
        Dim Riga As String = "SELECT CAST(TN04 AS varchar) + ' ' + CAST(ND18 AS varchar) + ' ' + CAST(ND20 AS varchar) + ' ' + CAST(ND32 AS varchar) FROM Z_TabMalattia WHERE CodErogante = 86 AND IDPratica = 3"
        Dim Prima = CStr(Leggi(csLav, Riga))

        ' The action is only the selection; ConForm then presses cmd_2 without saving.
        ConForm(Sub(f)
                    Trova(Of ucSelPerc)(f, "SelDip").SetPercipienteSelezionato(4)
                    Application.DoEvents()
                End Sub)

        Assert.Equal(Prima, CStr(Leggi(csLav, Riga)))
    End Sub

    <Fact>
    Public Sub CambioTipoEvento_CollegaLaPraticaApertaERicalcolaIPeriodi()
        ConForm(Sub(f)
                    Trova(Of ucSelPerc)(f, "SelDip").SetPercipienteSelezionato(3)
                    Application.DoEvents()
                    ' Case 2 (the newest) is loaded; the user makes it a continuation of case 1.
                    Dim Tipo = Trova(Of Control)(Trova(Of ucComboBox)(f, "CBTipoEvento"), "cmbBox")
                    Tipo.Focus()
                    Application.DoEvents()
                    ' Down arrow, as a user picks the next item (CONTINUAZIONE).
                    GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tipo, {New KeyEventArgs(Keys.Down)})
                    Application.DoEvents()
                    Premi(Trova(Of Control)(Trova(Of Control)(f, "Pulsantiera"), "cmd_1"))
                End Sub)

        ' Reads one column of case 2, which covers 11-20 March, 10 days: the periods checked below
        ' split them 3 + 7 (11-13, then 14-20).
        Dim Riga = Function(c As String) Leggi(csLav, "SELECT " & c & " FROM Z_TabMalattia WHERE CodErogante = 86 AND IDPratica = 2")
        Assert.Equal(2, CInt(Riga("TipoEvento")))
        ' TN28 moves from 0 to 1 with the change.
        Assert.Equal(1, CInt(Riga("TN28")))
        ' DT44 takes the start date of case 1, which links case 2 to the open case.
        Assert.Equal("01/03/2025", CStr(Riga("DT44")))
        ' INPS periods of a continuation (code 1, 10 days): 3 days to the 13th, then the 14th to the end.
        Assert.Equal({"11/03/2025", "13/03/2025", "14/03/2025", "20/03/2025"},
                     {CStr(Riga("DT18")), CStr(Riga("DT19")), CStr(Riga("DT20")), CStr(Riga("DT21"))})
        ' Company periods: the first three days come first, then the rest from the 14th.
        Assert.Equal({"11/03/2025", "13/03/2025", "14/03/2025", "20/03/2025"},
                     {CStr(Riga("DT46")), CStr(Riga("DT47")), CStr(Riga("DT48")), CStr(Riga("DT49"))})
    End Sub

End Class
