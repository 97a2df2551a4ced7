Imports System.Data.SqlClient
Imports System.IO
Imports Galrira
Imports TestSupport
Imports Xunit

' The formula editor's jobs through the SQL Server stand-in (db/APWCORRENTE, db/APWGEN): each test works on its own
' employer, with the globals that the program's start sets (connections, employer, user 0).
<Collection("Galrira")>
Public Class GalriraTests

    Private Shared ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
    Private Shared ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")

    Private Shared Sub Esegui(ByVal cs As String, ByVal sql As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Shared Function Leggi(ByVal cs As String, ByVal sql As String) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Shared Function Righe(ByVal erog As Integer, ByVal covo As Integer) As List(Of String)
        Dim l As New List(Of String)
        Using cn As New SqlConnection(csLav)
            cn.Open()
            Using cmd As New SqlCommand($"SELECT NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr FROM Z_SCaRi WHERE CodErogante = {erog} AND CoVo = {covo} ORDER BY NuRi", cn)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim campi As New List(Of String)
                        For i As Integer = 0 To r.FieldCount - 1
                            campi.Add(r.GetValue(i).ToString())
                        Next
                        l.Add(String.Join("|", campi))
                    End While
                End Using
            End Using
        End Using
        Return l
    End Function

    ' An employer with voce 1 (result RV(1) = DP(301) X 2, neutral) and voce 2 that uses the result of voce 1.
    Private Shared Sub CreaErogante(ByVal erog As Integer)
        Esegui(csLav, $"INSERT INTO G_AnaErog (CodErogante, Debr) VALUES ({erog}, 'DITTA PROVA');
INSERT INTO Z_SCaTe (CodErogante, Covo, Devo, Tipo, Qual, Inib, Stdc, Prot, STCe, STBo, NoSum, T_Modifica, Totalizzatori, Modificata, Utente) VALUES ({erog}, 1, 'PAGA BASE', 'N', 1, 0, 0, 0, 0, 0, 0, 0, '          ', '2024-01-01', 'ROSSI');
INSERT INTO Z_SCaTe (CodErogante, Covo, Devo, Tipo, Qual, Inib, Stdc, Prot, STCe, STBo, NoSum, T_Modifica, Totalizzatori, Modificata, Utente) VALUES ({erog}, 2, 'TOTALE', 'N', 1, 0, 0, 0, 0, 0, 0, 0, '          ', '2024-01-01', 'Administrator');
INSERT INTO Z_SCaRi (CodErogante, CoVo, NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr, Nota) VALUES ({erog}, 1, 1, 'RV', '1', 'DP', '301', 'X', 'CN', '2', '', '');
INSERT INTO Z_SCaRi (CodErogante, CoVo, NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr, Nota) VALUES ({erog}, 1, 2, 'ST', '0', 'RV', '1', '', '', '', '', '');
INSERT INTO Z_SCaRi (CodErogante, CoVo, NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr, Nota) VALUES ({erog}, 2, 1, 'RV', '2', 'RV', '1', '+', 'CN', '100', '', '');
INSERT INTO Z_SCaRi (CodErogante, CoVo, NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr, Nota) VALUES ({erog}, 2, 2, 'ST', '0', 'RV', '2', '', '', '', '', '')")
        sc_SisCalc.GlobConnString = csLav
        sc_SisCalc.GlobConnStringGen = csGen
        sc_SisCalc.GlobEro = New SqlConnection(csLav)
        sc_SisCalc.GlobGen = New SqlConnection(csGen)
        sc_SisCalc.GlobGen.Open()
        SistemaElaborazioneStart.CodE = erog
        SistemaElaborazioneStart.GlobU.IDUtente = 0
        SistemaElaborazioneStart.GlobU.name = "Administrator"
        SistemaElaborazioneStart.GlobU.DBLav = "APWCORRENTE"
        SistemaElaborazioneStart.GlobU.svr = SqlStandIn.Shared.Server
        ' The program's settings (APPGalrira.exe.config) name the server for the queries that keep their own connection.
        Galrira.My.MySettings.Default("APWCORRENTEConnectionString") = csLav
        Galrira.My.MySettings.Default("AppEroConnectionS") = csLav
        Galrira.My.MySettings.Default("AppGenConnectionS") = csGen
    End Sub

    ' Closes the message boxes that a job shows (they would wait for a user) and keeps their texts.
    Private Shared Function ChiudiMessaggi() As List(Of String)
        Dim testi As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name.Contains("MessageBox") Then
                                       testi.Add(String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                                           Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) c.GetValue(f))))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Return testi
    End Function

    ' Types into the control as the keyboard does: key down, character and key up for each key (Enter is vbCr).
    Private Shared Sub Digita(ByVal c As Control, ByVal testo As String)
        For Each ch As Char In testo
            Dim tasto As New IntPtr(If(Char.IsLetterOrDigit(ch) OrElse ch = vbCr, AscW(Char.ToUpper(ch)), 0))
            For Each m As Message In {Message.Create(c.Handle, &H100, tasto, IntPtr.Zero), Message.Create(c.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero), Message.Create(c.Handle, &H101, tasto, IntPtr.Zero)}
                If c.PreProcessControlMessage(m) <> PreProcessControlState.MessageProcessed Then c.WindowTarget.OnMessage(m)
            Next
            Application.DoEvents()
        Next
    End Sub

    ' A click (press and release of the left button) past the end of the line, as the mouse gives it.
    Private Shared Sub ClicOltreLaFine(ByVal c As FastColoredTextBoxNS.FastColoredTextBox, ByVal riga As Integer)
        Dim punto As New IntPtr(((c.GetPositionFromCharIndex(c.GetFirstCharIndexFromLine(riga)).Y + 3) << 16) Or 400)
        For Each m As Message In {Message.Create(c.Handle, &H201, New IntPtr(1), punto), Message.Create(c.Handle, &H202, IntPtr.Zero, punto)}
            c.WindowTarget.OnMessage(m)
        Next
        Application.DoEvents()
    End Sub

    ' The main window shown as the program shows it: its Load first reads its font beside the program (here the test
    ' host's folder), an error let pass as Continue in the error dialog; the connections and employer are CreaErogante's.
    Private Shared Sub Mostra(ByVal s As SistemaElaborazione)
        Dim continua As Threading.ThreadExceptionEventHandler = Sub(o, e) Return
        AddHandler Application.ThreadException, continua
        s.Show()
        RemoveHandler Application.ThreadException, continua
    End Sub

    ' A member of the main window (a ribbon button or group) by its name.
    Private Shared Function Membro(ByVal s As SistemaElaborazione, ByVal nome As String) As Object
        Return GetType(SistemaElaborazione).GetProperty(nome, Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(s)
    End Function

    <Fact>
    Public Sub Checker_AccettaUnaFormulaBenFormata_ESegnalaRigaETipoDiUnErrore()
        Dim formula As String() = {
            "IF DP(301) = 0 GOTO 004",
            "KK(1) = DP(301) X 2 'doppio",
            "KK(2) = Arrotonda(0.01, KK(1))",
            "Azzera(KD(1, 3))",
            "KD(1) = Storico(DP(255), ""01/01/2015"")",
            "RV(7) = KK(2) + TS(44.05) OUT"}
        Checker.numeroRiga = formula.Length
        Checker.vociInUso = New List(Of Integer) From {7}
        Checker.descrizioneErrori.Clear() : Checker.Error_Warning.Clear() : Checker.posizioneErrori.Clear()
        For i As Integer = 0 To formula.Length - 1
            Assert.True(Checker.check(i + 1, formula(i), 7), formula(i))
        Next
        Assert.Empty(Checker.descrizioneErrori)
        Assert.Equal("Confronto", Checker.syntax(1, formula(0)))
        Assert.Equal("Arrotonda", Checker.syntax(3, formula(2)))

        ' A comparison without its jump, and a jump past the last line.
        Assert.False(Checker.check(2, "IF DP(301) = 0", 7))
        Assert.False(Checker.check(5, "KK(1) = 3 GOTO 9", 7))
        Assert.Equal({"E", "E"}, Checker.Error_Warning.ToArray())
        Assert.Equal({2, 5}, Checker.posizioneErrori.ToArray())
        Assert.Contains("salto", Checker.descrizioneErrori(0))
        Assert.Contains("GOTO 9", Checker.descrizioneErrori(1))
    End Sub

    <Fact>
    Public Sub RigaAccettata_SiRileggeUgualeDallaRigaSalvata()
        ' What the editor saves (Parser.parsa_riga of the checked line) is what db2txt gives back.
        For Each riga As String In {"IF KK(1) > 10 GOTO 3", "DP(2255) = Storico(DP(255), KD(1))", "KK(1) = ArrotondaSup(1, DP(2500))", "Azzera(DP(5, 10)) OUT", "KA(1) = ""A B"""}
            Dim parsata As String() = Parser.parsa_riga(riga, Checker.syntax(1, riga))
            Assert.Equal(riga, db2txt.ConvertR(parsata))
        Next
    End Sub

    <Fact>
    Public Sub Salva_ScriveTestataERighe_EAnnullaTuttoSeFallisce()
        CreaErogante(281)
        Dim messaggi = ChiudiMessaggi()
        Using f As New GestioneFormule(1)
            f.Show()
            f.fctbCodice.Text = "RV(1) = DP(301) X 3" & vbCrLf & "ST(0) = RV(1)" & vbCrLf & "KK(1) = 5"
            Assert.True(f.Salva_Click(Nothing, Nothing), String.Join(" / ", messaggi))
            Assert.Equal({"1|RV|1|DP|301|X|CN|3|", "2|ST|0|RV|1||||", "3|KK|1|CN|5||||"}, Righe(281, 1).ToArray())
            Assert.Equal("N|PAGA BASE|Administrator", Leggi(csLav, "SELECT Tipo + '|' + Devo + '|' + Utente FROM Z_SCaTe WHERE CodErogante = 281 AND Covo = 1"))

            ' A header control that is missing makes the save fail after the lines were written: nothing stays.
            f.GroupBox1.Controls.Remove(f.GroupBox1.Controls("cmbTot05"))
            f.fctbCodice.Text = "RV(1) = DP(301) X 4" & vbCrLf & "ST(0) = RV(1)"
            Assert.False(f.Salva_Click(Nothing, Nothing))
            Assert.Equal(3, Righe(281, 1).Count)
            Assert.Equal("1|RV|1|DP|301|X|CN|3|", Righe(281, 1)(0))
        End Using
    End Sub

    <Fact>
    Public Sub Editor_RigaScrittaInMezzo_SiCorreggeERestaAlSuoPosto()
        CreaErogante(289)
        Dim messaggi = ChiudiMessaggi()
        Using f As New GestioneFormule(1)
            f.Show()
            ' Enter at the end of line 1, then a line typed key by key: the editor spaces it where it was typed.
            f.fctbCodice.Selection.Start = New FastColoredTextBoxNS.Place(f.fctbCodice.GetLineText(0).Length, 0)
            Digita(f.fctbCodice, vbCr & "KA(2)=1")
            Assert.Equal({"RV(1) = DP(301) X 2", "KA(2) = 1", "ST(0) = RV(1)"}, f.fctbCodice.Lines.Where(Function(l) l <> "").ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Editor_VoceCaricataColCodiceNascosto_ClicOltreLaFineDellaRigaEInvio_ScriveSottoDiEssa()
        CreaErogante(292)
        Dim messaggi = ChiudiMessaggi()
        Using f As New GestioneFormule(0)
            f.Show()
            ' As the ribbon's voce selector loads it, with the header's tab page in front; then the code's page.
            f.tabEditor.Visible = True
            f.cambiamentoVoce(1)
            f.tabEditor.SelectedIndex = 1
            Application.DoEvents()
            ' A click past the end of line 1, Enter and a line typed key by key.
            ClicOltreLaFine(f.fctbCodice, 0)
            Digita(f.fctbCodice, vbCr & "KA(2)=KK(1)")
            Assert.Equal({"RV(1) = DP(301) X 2", "KA(2) = KK(1)", "ST(0) = RV(1)", ""}, f.fctbCodice.Lines)
            ' The tables' names are coloured, what stands between them plain.
            Dim r As RichTextBox = f.fctbCodice
            r.Select(r.GetFirstCharIndexFromLine(1) + 6, 1)
            Assert.Equal(r.ForeColor, r.SelectionColor)
        End Using
    End Sub

    <Fact>
    Public Sub Editor_VoceCaricata_RigheScritteUnaDopoLAltraOltreLaFineDelleRighe_VannoSottoOgnuna()
        CreaErogante(294)
        Dim messaggi = ChiudiMessaggi()
        Using f As New GestioneFormule(0)
            f.Show()
            f.tabEditor.Visible = True
            f.cambiamentoVoce(1)
            f.tabEditor.SelectedIndex = 1
            Application.DoEvents()
            ' Past the end of line 1 a line, past the end of that new line another, past the end of line 1 again a third.
            Dim n As Integer = 0
            For Each riga As Integer In {0, 1, 0}
                ClicOltreLaFine(f.fctbCodice, riga)
                n += 1
                Digita(f.fctbCodice, vbCr & "KA(" & n & ") = " & n)
            Next
            Assert.Equal({"RV(1) = DP(301) X 2", "KA(3) = 3", "KA(1) = 1", "KA(2) = 2", "ST(0) = RV(1)", ""}, f.fctbCodice.Lines)
        End Using
    End Sub

    <Fact>
    Public Sub Editor_DueVociScelteColCodiceNascosto_LaSecondaHaISuoiColoriEInvioScriveSottoLaRiga()
        CreaErogante(295)
        ' Voce 1 begins with a line of comment (green).
        Esegui(csLav, "UPDATE Z_SCaRi SET DePa = '', Dein = '', OpP1 = '', OpI1 = '', Oper = '', OpP2 = '', OpI2 = '', Nota = 'NOTA' WHERE CodErogante = 295 AND CoVo = 1 AND NuRi = 1")
        Dim messaggi = ChiudiMessaggi()
        Using f As New GestioneFormule(0)
            f.Show()
            ' Voce 1, then voce 2, chosen with the header's tab page in front; then the code's page.
            f.tabEditor.Visible = True
            f.cambiamentoVoce(1)
            f.cambiamentoVoce(2)
            f.tabEditor.SelectedIndex = 1
            Application.DoEvents()
            ' The "(" of RV(2), where voce 1 had its comment, is plain.
            Dim r As RichTextBox = f.fctbCodice
            r.Select(2, 1)
            Assert.Equal(r.ForeColor, r.SelectionColor)
            ClicOltreLaFine(f.fctbCodice, 0)
            Digita(f.fctbCodice, vbCr & "KK(8)=4")
            Assert.Equal({"RV(2) = RV(1) + 100", "KK(8) = 4", "ST(0) = RV(2)", ""}, f.fctbCodice.Lines)
        End Using
    End Sub

    <Fact>
    Public Sub Editor_DueLettereDiUnaTabella_ApronoIlMenuEInvioNeScriveLaVoce()
        CreaErogante(290)
        Dim messaggi = ChiudiMessaggi()
        Using f As New GestioneFormule(1)
            f.Show()
            ' On the empty last line: "KK" opens the list of the tables with its tip, Enter writes the chosen "KK(".
            f.fctbCodice.Selection.Start = New FastColoredTextBoxNS.Place(0, 2)
            Digita(f.fctbCodice, "KK" & vbCr & "1)=5")
            Assert.Equal({"RV(1) = DP(301) X 2", "ST(0) = RV(1)", "KK(1) = 5"}, f.fctbCodice.Lines.Where(Function(l) l <> "").ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub NuovaVoce_SiSalvaERegistraLEvento40()
        CreaErogante(288)
        Dim messaggi = ChiudiMessaggi()
        Using f As New GestioneFormule(0)
            f.Show()
            ' What the ribbon's Nuova Voce does once NuovaVoce gave number 5 and its description.
            f.caricaDataset()
            f.pulisciTestata()
            f.fctbCodice.Clear()
            f.txtDescrizione.Text = "NUOVA VOCE"
            f.GFCovo = 5
            f.cmbTipo.SelectedValue = "N"
            f.clbQualifiche.SetItemChecked(0, True)
            f.fctbCodice.Text = "RV(5) = DP(301) + 1" & vbCrLf & "ST(0) = RV(5)"
            f.p_NuovaVoceFlag = True
            Assert.True(f.Salva_Click(Nothing, Nothing), String.Join(" / ", messaggi))
        End Using
        Assert.Equal({"1|RV|5|DP|301|+|CN|1|", "2|ST|0|RV|5||||"}, Righe(288, 5).ToArray())
        Assert.Equal("NUOVA VOCE|N|1", Leggi(csLav, "SELECT Devo + '|' + Tipo + '|' + CAST(Qual AS nvarchar(5)) FROM Z_SCaTe WHERE CodErogante = 288 AND Covo = 5"))
        Assert.Equal("Erogante: 288 Voce: 5", Leggi(csGen, "SELECT Descrizione FROM E_RegistroEventi WHERE IDEvento = 40 AND Descrizione LIKE '%288%'"))
    End Sub

    <Fact>
    Public Sub EsportaEImportaUnaVoce_DannoLeStesseRighe()
        CreaErogante(282)
        Dim messaggi = ChiudiMessaggi()
        Dim file As String = Path.Combine(Path.GetTempPath(), "E282_" & Guid.NewGuid().ToString("N") & ".lap")
        Using origine As New GestioneFormule(1)
            origine.Show()
            IO.File.WriteAllText(file, origine.creaFiledaEsportare())
            Using destinazione As New GestioneFormule(2)
                destinazione.Show()
                ' As the ribbon's Importa Voce does: the editor's checks are off while the text is replaced.
                destinazione.p_textReady = False : destinazione.p_textLoaded = False
                destinazione.importaDaFile(My.Computer.FileSystem.ReadAllText(file))
                Assert.Equal(origine.fctbCodice.Lines.Where(Function(l) l <> "").ToArray(), destinazione.fctbCodice.Lines.Where(Function(l) l <> "").ToArray())
                Assert.Contains("RV(1) = DP(301) X 2", destinazione.fctbCodice.Text)
                Assert.Equal("PAGA BASE", destinazione.txtDescrizione.Text)
            End Using
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub EliminaVoce_UsataDaUnAltra_MostraIRiferimenti()
        CreaErogante(283)
        Dim messaggi = ChiudiMessaggi()
        Using f As New frmEliminaVoce(1)
            f.Show()
            Application.DoEvents()
            ' Voce 2 uses RV(1): its line is listed, and the plain confirmation is not shown.
            Assert.Equal(2, f.fgRiferimenti.Rows.Count)
            Assert.Equal("002", f.fgRiferimenti(1, 0))
            Assert.Contains("RV(1)", CStr(f.fgRiferimenti(1, 3)))
            Assert.False(f.Label1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub EliminaVoce_ChiusaGestioneFormule_SiRiapreSenzaLaVoceEliminata()
        CreaErogante(291)
        Dim messaggi = ChiudiMessaggi()
        ' The user answers Si in the delete dialog.
        Dim conferma As New Timer With {.Interval = 100}
        AddHandler conferma.Tick, Sub()
                                      For Each d In Application.OpenForms.OfType(Of frmEliminaVoce)().ToList()
                                          d.btmSi.PerformClick()
                                      Next
                                  End Sub
        conferma.Start()
        Using s As New SistemaElaborazione
            Mostra(s)
            Membro(s, "rbnGestioneFormule").PerformClick()
            s.SelettoreCovDev1.Covo = 1
            s.SelettoreCovDev1.Aggiorna()
            Membro(s, "rbnGFeliminaV").PerformClick()
            ' Closed with no changes, then opened again: it opens on no voce, not on the deleted one.
            Membro(s, "rbnGFchiudi").PerformClick()
            Membro(s, "rbnGestioneFormule").PerformClick()
            Assert.Equal(0, CType(s.ActiveMdiChild, GestioneFormule).GFCovo)
        End Using
        conferma.Stop()
        Assert.Empty(Righe(291, 1))
        Assert.DoesNotContain(messaggi, Function(m) m.Contains("aggiornaTestata"))
    End Sub

    <Fact>
    Public Sub Ribbon_ChiusaUnaFinestra_MostraLeSchedeDiQuellaCheResta()
        CreaErogante(293)
        Dim messaggi = ChiudiMessaggi()
        Using s As New SistemaElaborazione
            Mostra(s)
            Membro(s, "rbnGestioneFormule").PerformClick()
            s.SelettoreCovDev1.Covo = 1
            s.SelettoreCovDev1.Aggiorna()
            ' Confronta over the editor, closed by its Chiudi: the editor's tabs are back, Confronta's gone.
            Membro(s, "rbnGFconfronta").PerformClick()
            Membro(s, "RibbonButton3").PerformClick()
            Assert.True(Membro(s, "rbnGruppoGF").Visible)
            Assert.False(Membro(s, "rbnGruppoConfronta").Visible)
            ' The editor closed: no window is left, nor are its tabs.
            Membro(s, "rbnGFchiudi").PerformClick()
            Assert.False(Membro(s, "rbnGruppoGF").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub NuovaVoce_OkSenzaDescrizioneEAnnulla_IlDialogoChiusoESmaltito()
        CreaErogante(296)
        Dim messaggi = ChiudiMessaggi()
        ' In the Nuova Voce dialog the user presses Ok with no description (its message is closed), then Annulla: the dialog,
        ' owner of Mono's message box, is disposed once closed (left to the finalizer with it, it ended the program).
        Dim dialogo As NuovaVoce = Nothing
        Dim premi As New Timer With {.Interval = 200}
        AddHandler premi.Tick, Sub()
                                   Dim d = Application.OpenForms.OfType(Of NuovaVoce)().FirstOrDefault()
                                   If d Is Nothing Then Return
                                   premi.Stop()
                                   If dialogo Is Nothing Then dialogo = d : d.btmOk.PerformClick() Else d.btmAnnulla.PerformClick()
                                   premi.Start()
                               End Sub
        premi.Start()
        Using s As New SistemaElaborazione
            Mostra(s)
            Membro(s, "rbnGestioneFormule").PerformClick()
            Membro(s, "rbnGFnuovaVoce").PerformClick()
        End Using
        premi.Stop()
        Assert.True(dialogo.IsDisposed)
    End Sub

    <Fact>
    Public Sub RicercaParametri_ElencaLeVociCheUsanoIlParametro()
        CreaErogante(285)
        Using f As New RicercaParametri
            f.Show()
            f.txtParametro.Text = "RV(1)"
            f.btnCerca.PerformClick()
            ' RV(1) is the target of voce 1 and an operand of voce 2: the report buttons get both.
            Assert.Equal("1, 2", f.getVoci())
        End Using
    End Sub

    <Fact>
    Public Sub ElencoErrori_ControllaOgniVoce()
        CreaErogante(286)
        ' A warning in voce 1 (result of another voce) and an error in voce 2 (jump past the last line).
        Esegui(csLav, "INSERT INTO Z_SCaRi (CodErogante, CoVo, NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr, Nota) VALUES (286, 1, 3, 'RV', '9', 'CN', '5', '', '', '', '', '');
INSERT INTO Z_SCaRi (CodErogante, CoVo, NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr, Nota) VALUES (286, 2, 3, 'KK', '1', 'CN', '5', '', '', '', '9', '')")
        Using s As New SistemaElaborazione, f As New ElencoErrori
            f.init()
            f.caricaDati()
            ' What the ribbon's Elenco Errori runs after these two (a private step of the main window).
            GetType(SistemaElaborazione).GetMethod("caricaElencoErrori", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, {f})
            Assert.Equal(2, f.NumeroErrori())
            Assert.Equal({"1", "3", "W"}, {CStr(f.fgErroriMultiVoce(1, 0)), CStr(f.fgErroriMultiVoce(1, 1)), CStr(f.fgErroriMultiVoce(1, 2))})
            Assert.Equal({"2", "3", "E"}, {CStr(f.fgErroriMultiVoce(2, 0)), CStr(f.fgErroriMultiVoce(2, 1)), CStr(f.fgErroriMultiVoce(2, 2))})
            Assert.Contains("GOTO 9", CStr(f.fgErroriMultiVoce(2, 4)))
        End Using
    End Sub

    <Fact>
    Public Sub DuplicaVoce_CopiaRigheETestataSullaVoceLibera()
        CreaErogante(287)
        Dim messaggi = ChiudiMessaggi()
        Using sel As New selettoreCovDev, f As New SelezionaVoceLibera
            sel.init(287)
            f.init(1, sel)
            f.Show()
            f.ComboBox1.SelectedItem = 3
            f.btnOK.PerformClick()
        End Using
        ' Voce 1 copied on the free voce 3, its own result RV(1) now RV(3).
        Assert.Equal({"1|RV|3|DP|301|X|CN|2|", "2|ST|0|RV|3||||"}, Righe(287, 3).ToArray())
        Assert.Equal("PAGA BASE", Leggi(csLav, "SELECT Devo FROM Z_SCaTe WHERE CodErogante = 287 AND Covo = 3"))
    End Sub

    <Fact>
    Public Sub ConfrontaVoci_ElencaLeRigheDiverse()
        CreaErogante(284)
        Dim messaggi = ChiudiMessaggi()
        Using f As New ConfrontoVoci(1, 284)
            f.eseguiConfronto(284, 2, 284, 1)
            ' No line is common: the selected ones (red) against blanks, then the compared ones (green).
            Assert.Equal({"RV(1) = DP(301) X 2", "ST(0) = RV(1)", "", ""}, f.fctbSelezionata.Lines.Take(4).ToArray())
            Assert.Equal({"", "", "RV(2) = RV(1) + 100", "ST(0) = RV(2)"}, f.fctbConfronto.Lines.Take(4).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Ribbon_GestioneFormuleRichiamataSottoConfronta_MostraLeSueSchede()
        CreaErogante(297)
        Dim messaggi = ChiudiMessaggi()
        Using s As New SistemaElaborazione
            Mostra(s)
            Membro(s, "rbnGestioneFormule").PerformClick()
            s.SelettoreCovDev1.Covo = 1
            s.SelettoreCovDev1.Aggiorna()
            ' Confronta over the editor, then Gestione Formule again: the editor comes in front with its tabs.
            Membro(s, "rbnGFconfronta").PerformClick()
            Membro(s, "rbnGestioneFormule").PerformClick()
            Assert.True(Membro(s, "rbnGruppoGF").Visible)
            Assert.False(Membro(s, "rbnGruppoConfronta").Visible)
            ' Its Chiudi closes the editor, Confronta is left.
            Membro(s, "rbnGFchiudi").PerformClick()
            Assert.IsType(Of ConfrontoVoci)(s.MdiChildren.Single())
        End Using
    End Sub

    <Fact>
    Public Sub VoceCaricata_CommentoConDueApostrofiETotalizzatoriCorti_SiCaricaIntera()
        CreaErogante(298)
        ' An Italian comment with two apostrophes; totals of two characters (boxes left empty when saved); inhibition 2.
        Esegui(csLav, "UPDATE Z_SCaRi SET Nota = 'l''importo dell''anno' WHERE CodErogante = 298 AND CoVo = 1 AND NuRi = 1;
UPDATE Z_SCaTe SET Totalizzatori = 'AB', Inib = 2 WHERE CodErogante = 298 AND Covo = 1")
        Dim messaggi = ChiudiMessaggi()
        Using f As New GestioneFormule(0)
            f.Show()
            f.tabEditor.Visible = True
            f.cambiamentoVoce(1)
            Assert.EndsWith("'l'importo dell'anno", f.fctbCodice.Lines(0))
            Assert.True(f.clbInibizioni.GetItemChecked(1))
        End Using
    End Sub

    <Fact>
    Public Sub ElencoErrori_ConUnAltraFinestraAperta_SiMostra()
        CreaErogante(299)
        Dim messaggi = ChiudiMessaggi()
        Using s As New SistemaElaborazione, f As New ElencoErrori
            Mostra(s)
            s.CallForm(New RicercaParametri)
            f.init()
            s.CallForm(f)
            Assert.Contains(f, s.MdiChildren)
        End Using
    End Sub

    ' The archive-table event has a code of its own, apart from the options change (34), and is logged with its text.
    <Fact>
    Public Sub RegistraEvento_ArchiviaTabPer_RegistraIlTestoPassato()
        CreaErogante(300)

        RegistraEvento(E_Eventi.Reg_ArchiviaTabPer, -1, -1, "Tabella percipienti")

        Assert.Equal(1, CInt(Leggi(csGen, "SELECT COUNT(*) FROM E_RegistroEventi WHERE IDEvento = " & E_Eventi.Reg_ArchiviaTabPer & " AND Descrizione = 'Tabella percipienti'")))
    End Sub

End Class
