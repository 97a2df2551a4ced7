Imports System.IO
Imports TestSupport
Imports System.Reflection
Imports Xunit

' The jobs of Zalsanix against the stand-in, behind the licence check: Prepara sets what Main would have set.
Public Class ZalsanixTests

    Public Sub New()
        Prepara()
        Esegui(Cs, "DELETE FROM Output", "DELETE FROM OutputConsolidato", "DELETE FROM StoricoBrani",
               "DELETE FROM LabelCopyBrani", "DELETE FROM LabelCopy", "DELETE FROM BraniCantanti", "DELETE FROM Brani",
               "DELETE FROM Cantanti", "DELETE FROM ParametriRetribuzione", "DELETE FROM Eroganti")
    End Sub

    ' No key in A_Abilitazioni (IDProg 109): the start ends at the licence check.
    <Fact>
    Public Sub Avvio_SenzaChiaveDiLicenza_NonEntra()
        Dim uscita As String = Lancia()

        Assert.Contains("DIALOGO: Utente non abilitato!", uscita)
        Assert.DoesNotContain("Impossibile connettersi", uscita)
    End Sub

    ' March has one first recording (1500 sold: bracket 2) for a track already consolidated at bracket 1:
    ' only the increase over the consolidated amounts is written, coded as the move 1 -> 2.
    <Fact>
    Public Sub GeneraOutputMensile_ScriveLIncrementoDellaFasciaRaggiunta()
        Esegui(Cs,
            "INSERT INTO ParametriRetribuzione (Fascia, Data, VenditeDa, VenditeA, CompensoPerBrano, ContribuzioneSociale) VALUES (1, '2024-01-01', 0, 999, 100, 30)",
            "INSERT INTO ParametriRetribuzione (Fascia, Data, VenditeDa, VenditeA, CompensoPerBrano, ContribuzioneSociale) VALUES (2, '2024-01-01', 1000, 4999, 250, 75)",
            "INSERT INTO Eroganti (PiCf, CodiceAzienda, RagioneSociale) VALUES ('01234567890', 'ITABC', 'DISCHI PROVA SRL')",
            "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400001', '2024-03-10', 'PRIMO')",
            "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400002', '2024-04-02', 'SECONDO')",
            "INSERT INTO BraniCantanti (ISRC, CoFi) VALUES ('ITABC2400001', 'RSSMRA80A01H501U')",
            "INSERT INTO BraniCantanti (ISRC, CoFi) VALUES ('ITABC2400002', 'RSSMRA80A01H501U')",
            "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC001', 'ALBUM', '2024-03-10')",
            "INSERT INTO LabelCopyBrani (CodLabelCopy, ISRC) VALUES ('LC001', 'ITABC2400001')",
            "INSERT INTO LabelCopyBrani (CodLabelCopy, ISRC) VALUES ('LC001', 'ITABC2400002')",
            "INSERT INTO StoricoBrani (CodLabelCopy, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('LC001', '2024-03-12', 1500, '2024-03-10', '2024-03-10')",
            "INSERT INTO OutputConsolidato (ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Fascia, Periodo) VALUES ('ITABC2400001', 1, 100, 30, 1, '00/02/2024')")

        Using f = Principale()
            Dim aperti = Chiudendo(Sub() Clic(f, "rb_C_Mensile"), AddressOf Marzo2024)

            Assert.StartsWith("SCELTA PERIODI", aperti(0))
        End Using

        Dim dt = Leggi(Cs, "SELECT ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Fascia, Periodo, PiCf, CoFi FROM Output")
        Assert.Equal(1, dt.Rows.Count)
        Dim r As DataRow = dt.Rows(0)
        Assert.Equal("ITABC2400001", r("ISRC"))
        Assert.Equal({2, 2}, {CInt(r("CodiceFascia")), CInt(r("Fascia"))})
        Assert.Equal({150.0, 45.0}, {CDbl(r("ImponibileConvenzionale")), CDbl(r("ContributoSalaIncisione"))})
        Assert.Equal({"00/03/2024", "01234567890", "RSSMRA80A01H501U"}, {r("Periodo"), r("PiCf"), r("CoFi")})
    End Sub

    ' The sales file: 41-character records (album code, date, period yymm, quantity). A line of another length
    ' and an album that is not on file are passed over; each record read replaces the album's imported month.
    <Fact>
    Public Sub ImportaRilevazioni_LeggeDueRecordESaltaLaRigaMalformata()
        Esegui(Cs, "INSERT INTO LabelCopy (CodLabelCopy, Titolo) VALUES ('LC001', 'UNO')",
                         "INSERT INTO LabelCopy (CodLabelCopy, Titolo) VALUES ('LC002', 'DUE')")
        Dim file As String = Path.Combine(NuovaCartella(), "vendite.txt")
        IO.File.WriteAllLines(file, {Record("LC001", "2403", 120), Record("LC002", "2402", 35),
                                     Record("LC001", "2403", 7).Substring(0, 40), Record("LC999", "2403", 9)})

        Dim aperti = Chiudendo(Sub() Chiama("mdlMain", "ImportaRilevazioni", file))

        Assert.Equal({"Importazione avvenuta con successo!"}, aperti)
        Dim dt = Leggi(Cs, "SELECT CodLabelCopy, Quantita, PeriodoDal, PeriodoAl, Importato FROM StoricoBrani ORDER BY CodLabelCopy")
        Assert.Equal({"LC001 120 2024-03-01 2024-03-31 True", "LC002 35 2024-02-01 2024-02-29 True"},
                     From r As DataRow In dt.Rows
                     Select String.Join(" ", r("CodLabelCopy"), r("Quantita"), CDate(r("PeriodoDal")).ToString("yyyy-MM-dd"),
                                        CDate(r("PeriodoAl")).ToString("yyyy-MM-dd"), CBool(r("Importato"))))
    End Sub

    ' Consolida, confirmed: UP_ConsolidaOutput moves the output rows into OutputConsolidato.
    <Fact>
    Public Sub Consolida_SpostaLOutputInOutputConsolidato()
        Esegui(Cs,
            "INSERT INTO Output (ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Fascia, Periodo, CoFi) VALUES ('ITABC2400001', 2, 150, 45, 2, '00/03/2024', 'RSSMRA80A01H501U')",
            "INSERT INTO Output (ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Fascia, Periodo, CoFi) VALUES ('ITABC2400003', 1, 100, 30, 1, '00/03/2024', 'BNCNNA85B41H501X')")

        Using f = Principale()
            Dim aperti = Chiudendo(Sub() Clic(f, "rb_C_Consolida"))

            Assert.Equal({"Attenzione, si è certi di voler consolidare i dati?", "Consolidamento effettuato con successo"}, aperti)
        End Using
        Assert.Equal(0, Leggi(Cs, "SELECT * FROM Output").Rows.Count)
        Assert.Equal({"ITABC2400001 45", "ITABC2400003 30"},
                     From r As DataRow In Leggi(Cs, "SELECT ISRC, ContributoSalaIncisione FROM OutputConsolidato ORDER BY ISRC").Rows
                     Select r("ISRC") & " " & CDbl(r("ContributoSalaIncisione")))
    End Sub

    ' The artists' card from the ribbon: a new card filled and saved, then a track linked to it as frmMain does
    ' when the link dialog hands back the chosen track (VarGlob.daAggiungere, event e_aggiungiBrano).
    <Fact>
    Public Sub SchedaArtista_SalvaLaNuovaSchedaEColleghaIlBrano()
        Esegui(Cs, "DELETE FROM CO_Anagrafica WHERE Codice = 'Z902'",
               "INSERT INTO CO_Anagrafica (Codice, Comune, Provincia, CAP) VALUES ('Z902', 'BORGO PROVA', 'RM', '00199')")
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400009', '2024-05-02', 'BRANO PROVA')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaCantanti")
                    Clic(f, "rb_AC_AggiungiScheda")
                    Dim scheda As Form = f.ActiveMdiChild
                    Campo(Of TextBox)(scheda, "txtCodiceFiscale").Text = "RSSMRA80A01H501U"
                    Campo(Of TextBox)(scheda, "txtCognome").Text = "ROSSI"
                    Campo(Of TextBox)(scheda, "txtNome").Text = "MARIO"
                    Campo(Of TextBox)(scheda, "txtSesso").Text = "M"
                    Campo(Of C1.Win.C1Input.C1DateEdit)(scheda, "txtData").Value = New Date(1980, 1, 1)
                    Campo(Of FeniceUC.ucListaComuni)(scheda, "UcComuneNasc").ImpostaComune("Z902")
                    Clic(f, "rb_AC_Salva")
                    Modulo("VarGlob").GetField("daAggiungere").SetValue(Nothing, New List(Of String) From {"ITABC2400009"})
                    ChiamaForm(f, "aggiungiBrano")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Dim artista = Leggi(Cs, "SELECT Cogd, Nomd, Sesso, Cona, dNascita FROM Cantanti WHERE CoFi = 'RSSMRA80A01H501U'")
        Assert.Equal({"ROSSI", "MARIO", "M", "Z902", "1980-01-01"},
                     {artista.Rows(0)("Cogd"), artista.Rows(0)("Nomd"), artista.Rows(0)("Sesso"), artista.Rows(0)("Cona"), CDate(artista.Rows(0)("dNascita")).ToString("yyyy-MM-dd")})
        Assert.Equal(1, Leggi(Cs, "SELECT * FROM BraniCantanti WHERE CoFi = 'RSSMRA80A01H501U' AND ISRC = 'ITABC2400009'").Rows.Count)
    End Sub

    ' The artists' card from the ribbon, a change: the artist chosen in the selector, a stage name typed in and
    ' saved; the card's other fields are kept.
    <Fact>
    Public Sub SchedaArtista_SalvaLaModifica()
        Esegui(Cs, "DELETE FROM CO_Anagrafica WHERE Codice = 'Z902'",
               "INSERT INTO CO_Anagrafica (Codice, Comune, Provincia, CAP) VALUES ('Z902', 'BORGO PROVA', 'RM', '00199')",
               "INSERT INTO Cantanti (CoFi, Cogd, Nomd, Cona, Sesso, dNascita) VALUES ('RSSMRA80A01H501U', 'ROSSI', 'MARIO', 'Z902', 'M', '1980-01-01')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaCantanti")
                    Selettore(f).SetCFCantante("RSSMRA80A01H501U")
                    Application.DoEvents()
                    Campo(Of TextBox)(f.ActiveMdiChild, "txtNomedarte").Text = "MARIOLINO"
                    Clic(f, "rb_AC_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Dim artista = Leggi(Cs, "SELECT Pseudonimo, Cogd, Nomd, Sesso, Cona, dNascita, Tipo_Acquisizione FROM Cantanti WHERE CoFi = 'RSSMRA80A01H501U'").Rows(0)
        Assert.Equal({"MARIOLINO", "ROSSI", "MARIO", "M", "Z902", "1980-01-01", "Manuale"},
                     {artista("Pseudonimo"), artista("Cogd"), artista("Nomd"), artista("Sesso"), artista("Cona"), CDate(artista("dNascita")).ToString("yyyy-MM-dd"), artista("Tipo_Acquisizione")})
    End Sub

    ' The artists' card from the ribbon: the artist chosen in the selector deleted (confirmed); the event log names
    ' the deleted artist, not the one the card shows after its reload.
    <Fact>
    Public Sub SchedaArtista_Elimina_IlRegistroNomina_LArtistaEliminato()
        Esegui(Cs, "DELETE FROM E_RegistroEventi WHERE IDEvento = 2201",
               "INSERT INTO Cantanti (CoFi, Cogd, Nomd, Sesso) VALUES ('RSSMRA80A01H501U', 'ROSSI', 'MARIO', 'M')",
               "INSERT INTO Cantanti (CoFi, Cogd, Nomd, Sesso) VALUES ('VRDNNA85B41Z902X', 'VERDI', 'ANNA', 'F')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaCantanti")
                    Selettore(f).SetCFCantante("VRDNNA85B41Z902X")
                    Application.DoEvents()
                    Clic(f, "rb_AC_eliminaScheda")
                End Sub)

            Assert.Equal({"Sei sicuro di voler eliminare la scheda artista corrente?"}, aperti)
        End Using
        Assert.Equal({"RSSMRA80A01H501U"}, From r As DataRow In Leggi(Cs, "SELECT CoFi FROM Cantanti").Rows Select r(0))
        Assert.Equal({"VRDNNA85B41Z902X"}, From r As DataRow In Leggi(Cs, "SELECT Cf FROM E_RegistroEventi WHERE IDEvento = 2201 AND Cf <> ''").Rows Select r(0))
    End Sub

    ' Chiudi on a card: the ribbon drops the card's tab, whose buttons act on the active card.
    <Fact>
    Public Sub SchedaArtista_Chiudi_TogliLaSuaSchedaDalNastro()
        Using f = Principale()
            Dim aperti = Chiudendo(Sub()
                                       Clic(f, "rb_AdL_AnaCantanti")
                                       Clic(f, "rb_AC_Chiudi")
                                   End Sub)
            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
            Assert.False(CType(f.GetType().GetProperty("rbn_AC", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), C1.Win.C1Ribbon.RibbonTab).Visible)
        End Using
    End Sub

    ' Area di lavoro -> Artisti with the tracks' card over the artists' one: the artists' card comes in front with its
    ' tab, whose Aggiungi Scheda acts on it.
    <Fact>
    Public Sub SchedaArtista_RichiamataSopraUnAltra_IlNastroMostraLaSuaScheda()
        Using f = Principale()
            Dim aperti = Chiudendo(Sub()
                                       Clic(f, "rb_AdL_AnaCantanti")
                                       Clic(f, "rb_AdL_AnaBrani")
                                       Clic(f, "rb_AdL_AnaCantanti")
                                       Clic(f, "rb_AC_AggiungiScheda")
                                   End Sub)
            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
            Assert.Equal("Anagrafica Artisti", CType(f.GetType().GetProperty("C1Ribbon1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), C1.Win.C1Ribbon.C1Ribbon).SelectedTab.Text)
            Assert.IsType(Of Zalsanix.frmAnaCantanti)(f.ActiveMdiChild)
            Assert.False(Selettore(f).Enabled)
        End Using
    End Sub

    ' The card's song picker lists the label copies' songs not yet linked to the artist (its SELECT nests its RIGHT JOINs).
    <Fact>
    Public Sub SchedaArtista_AggiungiBrano_ElencaIBraniNonCollegati()
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400009', '2024-05-02', 'BRANO PROVA')",
               "INSERT INTO LabelCopy (CodLabelCopy, Titolo) VALUES ('LC1', 'ALBUM PROVA')",
               "INSERT INTO LabelCopyBrani (CodLabelCopy, ISRC) VALUES ('LC1', 'ITABC2400009')")
        Using f As New Zalsanix.frmAggiungi
            Dim aperti = Chiudendo(Sub() f.initBrani("form_Cantanti", "RSSMRA80A01H501U"))
            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
            Dim brani = CType(f.GetType().GetProperty("DataSet2", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), Zalsanix.DataSet2).Brani_conLC
            Assert.Equal("ITABC2400009", brani.Rows.Cast(Of DataRow).Single()("ISRC"))
        End Using
    End Sub

    ' A report from the ribbon: the list of artists opens in the report viewer, fed by the program's SELECT.
    <Fact>
    Public Sub ReportElencoArtisti_MostraGliArtisti()
        Esegui(Cs, "DELETE FROM CO_Anagrafica WHERE Codice = 'Z902'",
               "INSERT INTO CO_Anagrafica (Codice, Comune, Provincia, CAP) VALUES ('Z902', 'BORGO PROVA', 'RM', '00199')",
               "INSERT INTO Cantanti (CoFi, Cogd, Nomd, Cona, Sesso, dNascita) VALUES ('RSSMRA80A01H501U', 'ROSSI', 'MARIO', 'Z902', 'M', '1980-01-01')")

        Using f = Principale()
            Assert.Empty(Chiudendo(Sub() Clic(f, "rb_AdL_SoloArtisti")))

            Dim rep = CType(Campo(Of C1.Win.FlexViewer.C1FlexViewer)(f.ActiveMdiChild, "C1FlexViewer1").DocumentSource, C1.Win.FlexReport.C1FlexReport)
            Assert.Equal("ElencoArtisti", rep.ReportName)
            Assert.Equal({"ROSSI MARIO"}, From r As DataRow In Leggi(Cs, rep.DataSource.RecordSource).Rows Select CStr(r("CognomeNome")))
        End Using
    End Sub

    ' The event log from the ribbon: the events registered, with their names; the detail of one.
    <Fact>
    Public Sub LogEventi_MostraGliEventiEIlDettaglio()
        Esegui(Cs, "DELETE FROM E_RegistroEventi")
        Chiama("mdlEventi", "RegistraEvento", 2201, "", "RSSMRA80A01H501U", "", "Scheda eliminata", "", False)

        Using f = Principale()
            Assert.Empty(Chiudendo(Sub() Clic(f, "rb_AdL_LogEventi")))

            Dim griglia = Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f.ActiveMdiChild, "GridLog")
            Assert.Equal(2, griglia.Rows.Count)
            Assert.Equal("Artista: scheda rimossa", griglia(1, "Evento"))
            Using dettaglio As New Zalsanix.frmLogDettaglio(CInt(griglia(1, 11)))
                Assert.Equal({"2201", "RSSMRA80A01H501U"}, {Campo(Of TextBox)(dettaglio, "txtIDevento").Text, Campo(Of TextBox)(dettaglio, "txtCF").Text})
            End Using
        End Using
    End Sub

    ' The import of album and tracks from the ribbon starts 020 (the setting's path) with FUNZ=26, the user and
    ' the server.
    <Fact>
    Public Sub ImportaAlbumEBrani_AvviaIServiziConFunz26()
        Dim cartella As String = NuovaCartella()
        Dim servizi As String = Path.Combine(cartella, "servizi.sh")
        IO.File.WriteAllText(servizi, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & cartella & "/argomenti""" & vbLf)
        Process.Start("chmod", "+x """ & servizi & """").WaitForExit()
        Dim campo As FieldInfo = Modulo("VarGlob").GetField("APPServiziCoreDesktop")
        Dim prima As Object = campo.GetValue(Nothing)
        campo.SetValue(Nothing, servizi)
        Try
            Using f = Principale()
                Assert.Empty(Chiudendo(Sub()
                                           Clic(f, "rb_AdL_AnaBrani")
                                           Clic(f, "rb_AB_ImportaBraniLC")
                                       End Sub))
            End Using
            Dim argomenti As String = Path.Combine(cartella, "argomenti")
            For i As Integer = 1 To 50
                If IO.File.Exists(argomenti) AndAlso IO.File.ReadAllText(argomenti).Length > 0 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.StartsWith("FUNZ=26 IDU=1 SRV=" & SqlStandIn.Shared.Server & " DBGEN=APWGEN DBLAV=APWZalsaNix", IO.File.ReadAllText(argomenti))
        Finally
            campo.SetValue(Nothing, prima)
        End Try
    End Sub

    ' The periodic output from the ribbon (first half of 2024, written as June 2024): a track that reached bracket 2
    ' within its 24 months, consolidated at bracket 1, gets the increase, marked periodic.
    <Fact>
    Public Sub ElaborazionePeriodica_ScriveLIncrementoDelSemestre()
        Esegui(Cs,
            "INSERT INTO ParametriRetribuzione (Fascia, Data, VenditeDa, VenditeA, CompensoPerBrano, ContribuzioneSociale) VALUES (1, '2023-01-01', 0, 999, 100, 30)",
            "INSERT INTO ParametriRetribuzione (Fascia, Data, VenditeDa, VenditeA, CompensoPerBrano, ContribuzioneSociale) VALUES (2, '2023-01-01', 1000, 4999, 250, 75)",
            "INSERT INTO Eroganti (PiCf, CodiceAzienda, RagioneSociale) VALUES ('01234567890', 'ITABC', 'DISCHI PROVA SRL')",
            "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2300001', '2023-09-10', 'PRIMO')",
            "INSERT INTO BraniCantanti (ISRC, CoFi) VALUES ('ITABC2300001', 'RSSMRA80A01H501U')",
            "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC001', 'ALBUM', '2023-09-10')",
            "INSERT INTO LabelCopyBrani (CodLabelCopy, ISRC) VALUES ('LC001', 'ITABC2300001')",
            "INSERT INTO StoricoBrani (CodLabelCopy, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('LC001', '2023-09-12', 600, '2023-09-10', '2023-09-10')",
            "INSERT INTO StoricoBrani (CodLabelCopy, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('LC001', '2024-04-02', 900, '2024-03-01', '2024-03-31')",
            "INSERT INTO OutputConsolidato (ISRC, CodiceFascia, ImponibileConvenzionale, ContributoSalaIncisione, Fascia, Periodo) VALUES ('ITABC2300001', 1, 100, 30, 1, '00/09/2023')")

        Using f = Principale()
            Dim aperti = Chiudendo(Sub() Clic(f, "rb_C_Periodica"), Function(d) Periodo(d, "6", "2024", "1", "2024"))

            Assert.StartsWith("SCELTA PERIODI", aperti(0))
        End Using
        Dim dt = Leggi(Cs, "SELECT ISRC, Fascia, ImponibileConvenzionale, ContributoSalaIncisione, Periodo, Periodico FROM Output")
        Assert.Equal({"ITABC2300001 2 150 45 00/06/2024 True"},
                     From r As DataRow In dt.Rows Select String.Join(" ", r("ISRC"), r("Fascia"), CDbl(r("ImponibileConvenzionale")), CDbl(r("ContributoSalaIncisione")), r("Periodo"), CBool(r("Periodico"))))
    End Sub

    ' Integra UniEMENS from the ribbon: the two files chosen (as its file buttons leave them) are merged by 021 into
    ' the named file.
    <Fact>
    Public Sub IntegraUniemens_UnisceIDueFile()
        Dim cartella As String = NuovaCartella()
        Dim primo As String = Path.Combine(cartella, "principale.xml"), secondario As String = Path.Combine(cartella, "secondario.xml")
        IO.File.WriteAllText(primo, Uniemens("AAA", 1500))
        IO.File.WriteAllText(secondario, Uniemens("BBB", 250))
        Dim scelti As Boolean

        Using f = Principale()
            Dim aperti = Chiudendo(Sub() Clic(f, "rb_C_Integra"),
                Function(d)
                    If TypeOf d Is Zalsanix.frmIntegraUniemens Then
                        ' once chosen, it stays open while its message is (frmMain, this, the message)
                        If scelti Then Return Application.OpenForms.Count > 2
                        scelti = True
                        Campo(Of TextBox)(d, "txtFilePrincipale").Text = primo
                        Campo(Of TextBox)(d, "txtFileSecondario").Text = secondario
                        Campo(Of TextBox)(d, "txtDestinazione").Text = cartella
                        Campo(Of TextBox)(d, "txtNomeFile").Text = "unito.xml"
                        Campo(Of Button)(d, "btnIntegra").Enabled = True
                        d.BeginInvoke(Sub() Campo(Of Button)(d, "btnIntegra").PerformClick())
                        Return True
                    End If
                    ' the success message: No (the folder is not opened)
                    Dim no As Button = d.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.No)
                    If no IsNot Nothing Then no.PerformClick()
                    Return no IsNot Nothing
                End Function)

            Assert.Contains("L'integrazione ha avuto successo, vuoi aprire la cartella in cui è stato creato il file?", aperti)
        End Using
        Dim unito As New Xml.XmlDocument()
        unito.Load(Path.Combine(cartella, "unito.xml"))
        Assert.Equal({"AAA", "BBB"}, From n As Xml.XmlNode In unito.SelectNodes("//DenunciaIndividuale/CFLavoratore") Select n.InnerText)
    End Sub

    ' A UniEMENS file of one employer with one worker's return.
    Private Shared Function Uniemens(ByVal lavoratore As String, ByVal debito As Integer) As String
        Return "<DenunceMensili><DatiMittente><CFMittente>MTT01</CFMittente></DatiMittente><Azienda><AnnoMeseDenuncia>2024-01</AnnoMeseDenuncia>" &
               "<CFAzienda>11111111111</CFAzienda><PosContributiva><Matricola>M1</Matricola><DenunciaIndividuale><CFLavoratore>" & lavoratore &
               "</CFLavoratore></DenunciaIndividuale><DenunciaAziendale><DatiQuadraturaRetrContr><NumDenIndiv>1</NumDenIndiv><TotaleADebito>" & debito &
               "</TotaleADebito><TotaleACredito>0</TotaleACredito></DatiQuadraturaRetrContr></DenunciaAziendale></PosContributiva></Azienda></DenunceMensili>"
    End Function

    ' The import of artists from payroll, from the ribbon: the payee chosen in the selection (cnt_Selezione) of
    ' the current archive becomes an artist card, born in the municipality of his name and province.
    <Fact>
    Public Sub ImportaArtisti_DalPercipienteScelto()
        Dim cor As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
        Esegui(cor, "DELETE FROM Z_TestiDP_Per WHERE CodErogante = 901", "DELETE FROM Z_AnaDP WHERE CodErogante = 901",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Nomd, Cofi, Cmna, Pvna) VALUES (901, 7, 'VERDI*', 'ANNA', 'VRDNNA85B41Z902X', 'BORGO PROVA', 'RM')",
               "INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (901, 7, 126, 'F')",
               "INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (901, 7, 266, '01/02/1985')")
        Esegui(Cs, "DELETE FROM CO_Anagrafica WHERE Codice = 'Z902'",
               "INSERT INTO CO_Anagrafica (Codice, Comune, Provincia, CAP) VALUES ('Z902', 'BORGO PROVA', 'RM', '00199')")

        Using f = Principale()
            Dim aperti = Chiudendo(Sub()
                                       Clic(f, "rb_AdL_AnaCantanti")
                                       Clic(f, "rb_AC_Importa")
                                   End Sub,
                Function(d)
                    If Not TypeOf d Is Zalsanix.frmImportaAPP Then Return False
                    Dim selezione = Campo(Of FeniceUC.cnt_Selezione)(d, "CSelezione")
                    If selezione.ElencoPerc = "00007" Then Return True
                    selezione.ElencoErog = "901"
                    selezione.ElencoPerc = "00007"
                    ChiamaForm(d, "CSelezione_SceltaEffettuata")
                    d.BeginInvoke(Sub() ChiamaForm(d, "Pulsantiera_TastoPremuto", 1))
                    Return True
                End Function)

            Assert.Equal("Importazione avvenuta con successo!", aperti.Last())
        End Using
        Dim artista = Leggi(Cs, "SELECT Cogd, Nomd, Sesso, Cona, dNascita, Tipo_Acquisizione FROM Cantanti WHERE CoFi = 'VRDNNA85B41Z902X'")
        Assert.Equal({"VERDI", "ANNA", "F", "Z902", "1985-02-01", "Importato"},
                     {artista.Rows(0)("Cogd"), artista.Rows(0)("Nomd"), artista.Rows(0)("Sesso"), artista.Rows(0)("Cona"), CDate(artista.Rows(0)("dNascita")).ToString("yyyy-MM-dd"), artista.Rows(0)("Tipo_Acquisizione")})
    End Sub

    ' The track card from the ribbon: a new card with its recording date (a short-date box) saved.
    <Fact>
    Public Sub SchedaBrano_SalvaLaNuovaScheda()
        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Clic(f, "rb_AB_AggiungiScheda")
                    Dim scheda As Form = f.ActiveMdiChild
                    Campo(Of TextBox)(scheda, "txtISRC").Text = "ITABC2400010"
                    Campo(Of TextBox)(scheda, "txtTitolo").Text = "NUOVO BRANO"
                    Campo(Of C1.Win.C1Input.C1DateEdit)(scheda, "DataRegistrazione").Value = New Date(2024, 5, 2)
                    Clic(f, "rb_AB_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Assert.Equal({"NUOVO BRANO 2024-05-02 Manuale"},
                     From r As DataRow In Leggi(Cs, "SELECT Titolo, Data, Tipo_Acquisizione FROM Brani WHERE ISRC = 'ITABC2400010'").Rows
                     Select r("Titolo") & " " & CDate(r("Data")).ToString("yyyy-MM-dd") & " " & r("Tipo_Acquisizione"))
    End Sub

    ' The track card from the ribbon, a change: the track chosen in the selector, a new title typed in and saved;
    ' its recording date is kept.
    <Fact>
    Public Sub SchedaBrano_SalvaLaModifica()
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400010', '2024-05-02', 'BRANO SOLO')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("ITABC2400010")
                    Application.DoEvents()
                    Campo(Of TextBox)(f.ActiveMdiChild, "txtTitolo").Text = "TITOLO NUOVO"
                    Clic(f, "rb_AB_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Assert.Equal({"TITOLO NUOVO 2024-05-02 Manuale"},
                     From r As DataRow In Leggi(Cs, "SELECT Titolo, Data, Tipo_Acquisizione FROM Brani WHERE ISRC = 'ITABC2400010'").Rows
                     Select r("Titolo") & " " & CDate(r("Data")).ToString("yyyy-MM-dd") & " " & r("Tipo_Acquisizione"))
    End Sub

    ' The track card from the ribbon, a delete: a track with no artist, album or sale, chosen in the selector, is
    ' removed (confirmed) and, once the card is saved, is no longer on file.
    <Fact>
    Public Sub SchedaBrano_EliminaLaSchedaSenzaCollegamenti()
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400010', '2024-05-02', 'BRANO SOLO')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("ITABC2400010")
                    Application.DoEvents()
                    Clic(f, "rb_AB_RimuoviScheda")
                    Clic(f, "rb_AB_Salva")
                End Sub)

            Assert.Equal({"Sei sicuro di voler eliminare la scheda brano corrente?"}, aperti)
        End Using
        Assert.Equal(0, Leggi(Cs, "SELECT * FROM Brani WHERE ISRC = 'ITABC2400010'").Rows.Count)
    End Sub

    ' The track card from the ribbon, a sale entered by hand (Storico Brani, Manuale): frmStoricoBrani on the track's
    ' code stores the track's own sale (by ISRC, no album) and the card's sales grid shows it with the total.
    <Fact>
    Public Sub SchedaBrano_RilevazioneManuale()
        Dim inserita As Boolean
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400010', '2024-05-02', 'BRANO SOLO')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("ITABC2400010")
                    Application.DoEvents()
                    Clic(f, "rb_AB_StoricoB_Manuale")
                End Sub,
                Function(d)
                    If Not TypeOf d Is Zalsanix.frmStoricoBrani OrElse inserita Then Return False
                    inserita = True
                    Campo(Of TextBox)(d, "txtQuantita").Text = "250"
                    Campo(Of C1.Win.C1Input.C1DateEdit)(d, "PeriodoDAL").Value = New Date(2024, 5, 1)
                    Campo(Of C1.Win.C1Input.C1DateEdit)(d, "PeriodoAL").Value = New Date(2024, 6, 30)
                    d.BeginInvoke(Sub() CType(d, Zalsanix.frmStoricoBrani).Pulsantiera_TastoPremuto(1))
                    Return True
                End Function)

            Assert.StartsWith("AGGIUNTA RILEVAZIONE DI VENDITA ITABC2400010", aperti.Single())
            Dim griglia = Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f.ActiveMdiChild, "GridStorico")
            Assert.Equal({"Totale 250"}, From r As Integer In Enumerable.Range(1, griglia.Rows.Count - 1)
                                         Where Convert.ToString(griglia(r, 1)) = "Totale" Select "Totale " & griglia(r, 5))
        End Using
        Assert.Equal({"ITABC2400010  250 2024-05-01 2024-06-30"},
                     From r As DataRow In Leggi(Cs, "SELECT ISRC, CodLabelCopy, Quantita, PeriodoDal, PeriodoAl FROM StoricoBrani").Rows
                     Select r(0) & " " & r(1).ToString() & " " & r(2) & " " & CDate(r(3)).ToString("yyyy-MM-dd") & " " & CDate(r(4)).ToString("yyyy-MM-dd"))
    End Sub

    ' The track card from the ribbon, a sale removed (Storico Brani, Rimuovi): the user clicks the sale's row in the
    ' sales grid (its first cell as shown) and confirms; that sale goes, the other stays.
    <Fact>
    Public Sub SchedaBrano_RimuoviLaRilevazioneCliccata()
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400010', '2024-05-02', 'BRANO SOLO')",
               "INSERT INTO StoricoBrani (ISRC, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('ITABC2400010', '2024-05-12', 100, '2024-05-01', '2024-05-31')",
               "INSERT INTO StoricoBrani (ISRC, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('ITABC2400010', '2024-06-12', 250, '2024-06-01', '2024-06-30')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("ITABC2400010")
                    Application.DoEvents()
                    Dim griglia = Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f.ActiveMdiChild, "GridStorico")
                    Dim vista = griglia.Controls.OfType(Of DataGridView).Single()
                    Dim riga = vista.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells("Quantita").Value) = "250")
                    Dim prima = vista.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).First()
                    Dim cella = vista.GetCellDisplayRectangle(prima.Index, riga.Index, False)
                    For Each evento In {"OnMouseDown", "OnMouseUp"}
                        GetType(DataGridView).GetMethod(evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(vista, {New MouseEventArgs(MouseButtons.Left, 1, cella.X + 5, cella.Y + 5, 0)})
                    Next
                    Clic(f, "rb_AB_StoricoB_Rimuovi")
                End Sub)

            Assert.Equal({"Si desidera veramente rimuovere le rilevazioni selezionate?"}, aperti)
        End Using
        Assert.Equal({"100"}, From r As DataRow In Leggi(Cs, "SELECT Quantita FROM StoricoBrani").Rows Select CStr(r(0)))
    End Sub

    ' The track card from the ribbon, Label Copy -> Aggiungi: the picker lists the albums; the one ticked is linked to
    ' the track shown.
    <Fact>
    Public Sub SchedaBrano_AggiungiLabelCopy_CollegaLAlbumScelto()
        Dim scelto As Boolean
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400010', '2024-05-02', 'BRANO SOLO')",
               "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC009', 'ALBUM PROVA', '2024-05-02')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("ITABC2400010")
                    Application.DoEvents()
                    Clic(f, "rb_AB_LC_AggiungiLabelCopy")
                End Sub,
                Function(d)
                    If Not TypeOf d Is Zalsanix.frmAggiungi OrElse scelto Then Return False
                    scelto = True
                    Campo(Of C1.Win.C1List.C1List)(d, "C1List1").SetSelected(0, True)
                    d.BeginInvoke(Sub() CType(d, Zalsanix.frmAggiungi).Pulsantiera_TastoPremuto(1))
                    Return True
                End Function)

            Assert.StartsWith("Aggiunta LabelCopy", aperti(0))
        End Using
        Assert.Equal({"LC009 ITABC2400010"}, From r As DataRow In Leggi(Cs, "SELECT CodLabelCopy, ISRC FROM LabelCopyBrani").Rows Select r(0) & " " & r(1))
    End Sub

    ' The album card from the ribbon, a change: the album chosen in the selector, a new title typed in and saved;
    ' its date and first sale are kept.
    <Fact>
    Public Sub SchedaAlbum_SalvaLaModifica()
        Esegui(Cs, "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC009', 'ALBUM PROVA', '2024-05-02')",
               "INSERT INTO StoricoBrani (CodLabelCopy, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('LC009', '2024-05-12', 0, '2024-05-02', '2024-05-02')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaLabelCopy")
                    Selettore(f).SetCodLC("LC009")
                    Application.DoEvents()
                    Campo(Of TextBox)(f.ActiveMdiChild, "txtTitolo").Text = "ALBUM NUOVO"
                    Clic(f, "rb_ALC_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Assert.Equal({"ALBUM NUOVO 2024-05-02 Manuale"},
                     From r As DataRow In Leggi(Cs, "SELECT Titolo, Data, Tipo_Acquisizione FROM LabelCopy WHERE CodLabelCopy = 'LC009'").Rows
                     Select r("Titolo") & " " & CDate(r("Data")).ToString("yyyy-MM-dd") & " " & r("Tipo_Acquisizione"))
        Assert.Equal(1, Leggi(Cs, "SELECT * FROM StoricoBrani").Rows.Count)
    End Sub

    ' The album card from the ribbon: the album chosen in the selector, a sale entered by hand (frmStoricoBrani, for
    ' a period that ends in a later month than it starts) is stored and the card's sales grid shows it with the total.
    <Fact>
    Public Sub SchedaAlbum_RilevazioneManuale()
        Dim inserita As Boolean
        Esegui(Cs, "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC009', 'ALBUM PROVA', '2024-05-02')",
               "INSERT INTO StoricoBrani (CodLabelCopy, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('LC009', '2024-05-12', 1500, '2024-05-02', '2024-05-02')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaLabelCopy")
                    f.GetType().GetProperty("CSelettore", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f).SetCodLC("LC009")
                    Application.DoEvents()
                    Clic(f, "rb_ALC_Rilevazione_Manuale")
                End Sub,
                Function(d)
                    If Not TypeOf d Is Zalsanix.frmStoricoBrani OrElse inserita Then Return False
                    inserita = True
                    Campo(Of TextBox)(d, "txtQuantita").Text = "250"
                    Campo(Of C1.Win.C1Input.C1DateEdit)(d, "PeriodoDAL").Value = New Date(2024, 5, 1)
                    Campo(Of C1.Win.C1Input.C1DateEdit)(d, "PeriodoAL").Value = New Date(2024, 6, 30)
                    d.BeginInvoke(Sub() CType(d, Zalsanix.frmStoricoBrani).Pulsantiera_TastoPremuto(1))
                    Return True
                End Function)

            Assert.StartsWith("AGGIUNTA RILEVAZIONE DI VENDITA LC009", aperti.Single())
            Dim griglia = Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f.ActiveMdiChild, "GridRilevazioni")
            Assert.Equal({"Totale 1750"}, From r As Integer In Enumerable.Range(1, griglia.Rows.Count - 1)
                                          Where Convert.ToString(griglia(r, 2)) = "Totale" Select "Totale " & griglia(r, 6))
        End Using
        Assert.Equal({"1500", "250 2024-05-01 2024-06-30"},
                     From r As DataRow In Leggi(Cs, "SELECT Quantita, PeriodoDal, PeriodoAl FROM StoricoBrani WHERE CodLabelCopy = 'LC009' ORDER BY ID").Rows
                     Select If(CInt(r(0)) = 1500, "1500", r(0) & " " & CDate(r(1)).ToString("yyyy-MM-dd") & " " & CDate(r(2)).ToString("yyyy-MM-dd")))
    End Sub

    ' The artists' card from the ribbon: Aggiungi Scheda while an artist is shown gives an empty card; the new artist
    ' is saved as typed (no stage name) and the shown one is kept.
    <Fact>
    Public Sub SchedaArtista_AggiungiSchedaMentreUnAltraEMostrata()
        Esegui(Cs, "DELETE FROM CO_Anagrafica WHERE Codice = 'Z902'",
               "INSERT INTO CO_Anagrafica (Codice, Comune, Provincia, CAP) VALUES ('Z902', 'BORGO PROVA', 'RM', '00199')",
               "INSERT INTO Cantanti (CoFi, Pseudonimo, Cogd, Nomd, Cona, Sesso, dNascita) VALUES ('RSSMRA80A01H501U', 'MARIOLINO', 'ROSSI', 'MARIO', 'Z902', 'M', '1980-01-01')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaCantanti")
                    Selettore(f).SetCFCantante("RSSMRA80A01H501U")
                    Application.DoEvents()
                    Clic(f, "rb_AC_AggiungiScheda")
                    Dim scheda As Form = f.ActiveMdiChild
                    Campo(Of TextBox)(scheda, "txtCodiceFiscale").Text = "VRDNNA85B41Z902X"
                    Campo(Of TextBox)(scheda, "txtCognome").Text = "VERDI"
                    Campo(Of TextBox)(scheda, "txtNome").Text = "ANNA"
                    Campo(Of TextBox)(scheda, "txtSesso").Text = "F"
                    Campo(Of C1.Win.C1Input.C1DateEdit)(scheda, "txtData").Value = New Date(1985, 2, 1)
                    Campo(Of FeniceUC.ucListaComuni)(scheda, "UcComuneNasc").ImpostaComune("Z902")
                    Clic(f, "rb_AC_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Assert.Equal({"RSSMRA80A01H501U MARIOLINO ROSSI 1980-01-01", "VRDNNA85B41Z902X  VERDI 1985-02-01"},
                     From r As DataRow In Leggi(Cs, "SELECT CoFi, Pseudonimo, Cogd, dNascita FROM Cantanti ORDER BY CoFi").Rows
                     Select r(0) & " " & r(1).ToString() & " " & r(2) & " " & CDate(r(3)).ToString("yyyy-MM-dd"))
    End Sub

    ' The track card from the ribbon: Aggiungi Scheda while a track left out of the outputs is shown gives an empty
    ' card; the new track is saved as typed (taken into the outputs) and the shown one is kept.
    <Fact>
    Public Sub SchedaBrano_AggiungiSchedaMentreUnAltraEMostrata()
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo, IgnoraElaborazione) VALUES ('ITABC2400010', '2024-05-02', 'BRANO SOLO', 1)")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("ITABC2400010")
                    Campo(Of ComboBox)(f, "cmbBrano").Focus()
                    Application.DoEvents()
                    Clic(f, "rb_AB_AggiungiScheda")
                    Dim scheda As Form = f.ActiveMdiChild
                    Campo(Of TextBox)(scheda, "txtISRC").Focus()
                    Application.DoEvents()
                    Campo(Of TextBox)(scheda, "txtISRC").Text = "ITABC2400011"
                    Campo(Of TextBox)(scheda, "txtTitolo").Text = "SECONDO"
                    Campo(Of C1.Win.C1Input.C1DateEdit)(scheda, "DataRegistrazione").Value = New Date(2024, 6, 3)
                    Clic(f, "rb_AB_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Assert.Equal({"ITABC2400010 BRANO SOLO 2024-05-02 True", "ITABC2400011 SECONDO 2024-06-03 False"},
                     From r As DataRow In Leggi(Cs, "SELECT ISRC, Titolo, Data, IgnoraElaborazione FROM Brani ORDER BY ISRC").Rows
                     Select r(0) & " " & r(1) & " " & CDate(r(2)).ToString("yyyy-MM-dd") & " " & CBool(r(3)))
    End Sub

    ' The album card from the ribbon: Aggiungi Scheda while a vinyl album is shown gives an empty card, its tracks grid
    ' empty (not the shown album's); the new album is saved as typed (no media type chosen) and the shown one is kept.
    <Fact>
    Public Sub SchedaAlbum_AggiungiSchedaMentreUnAltraEMostrata()
        Esegui(Cs, "DELETE FROM Tipi_Supporto", "INSERT INTO Tipi_Supporto (Codice, Descrizione) VALUES ('VIN', 'Vinile')",
               "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data, TipoSupporto) VALUES ('LC009', 'ALBUM PROVA', '2024-05-02', 'VIN')",
               "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400010', '2024-05-02', 'BRANO')", "INSERT INTO LabelCopyBrani (CodLabelCopy, ISRC) VALUES ('LC009', 'ITABC2400010')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaLabelCopy")
                    Selettore(f).SetCodLC("LC009")
                    Application.DoEvents()
                    Clic(f, "rb_ALC_AggiungiScheda")
                    Dim scheda As Form = f.ActiveMdiChild
                    Assert.Equal(1, Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(scheda, "GridBrani").Rows.Count) ' its header only
                    Campo(Of TextBox)(scheda, "txtCodLCopy").Text = "LC010"
                    Campo(Of TextBox)(scheda, "txtTitolo").Text = "SECONDO ALBUM"
                    Campo(Of C1.Win.C1Input.C1DateEdit)(scheda, "C1DateEdit1").Value = New Date(2024, 6, 3)
                    Clic(f, "rb_ALC_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Assert.Equal({"LC009 ALBUM PROVA VIN", "LC010 SECONDO ALBUM "},
                     From r As DataRow In Leggi(Cs, "SELECT CodLabelCopy, Titolo, TipoSupporto FROM LabelCopy ORDER BY CodLabelCopy").Rows
                     Select r(0) & " " & r(1) & " " & r(2).ToString())
    End Sub

    ' The album card from the ribbon: a new album keeps its typed date and the media type chosen (its code).
    <Fact>
    Public Sub SchedaAlbum_NuovaSchedaConDataETipoSupporto()
        Esegui(Cs, "DELETE FROM Tipi_Supporto", "INSERT INTO Tipi_Supporto (Codice, Descrizione) VALUES ('CD', 'Compact Disc')",
               "INSERT INTO Tipi_Supporto (Codice, Descrizione) VALUES ('VIN', 'Vinile')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaLabelCopy")
                    Clic(f, "rb_ALC_AggiungiScheda")
                    Dim scheda As Form = f.ActiveMdiChild
                    Campo(Of TextBox)(scheda, "txtCodLCopy").Text = "LC010"
                    Campo(Of TextBox)(scheda, "txtTitolo").Text = "ALBUM NUOVO"
                    Campo(Of C1.Win.C1Input.C1DateEdit)(scheda, "C1DateEdit1").Value = New Date(2024, 5, 2)
                    Campo(Of ComboBox)(scheda, "ComboBox1").SelectedValue = "VIN"
                    Clic(f, "rb_ALC_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Assert.Equal({"ALBUM NUOVO 2024-05-02 VIN"},
                     From r As DataRow In Leggi(Cs, "SELECT Titolo, Data, TipoSupporto FROM LabelCopy WHERE CodLabelCopy = 'LC010'").Rows
                     Select r(0) & " " & CDate(r(1)).ToString("yyyy-MM-dd") & " " & r(2).ToString())
        ' its first sale: one, on the album's date
        Assert.Equal({"0 2024-05-02 2024-05-02"}, From r As DataRow In Leggi(Cs, "SELECT Quantita, PeriodoDal, PeriodoAl FROM StoricoBrani WHERE CodLabelCopy = 'LC010'").Rows
                                                  Select r(0) & " " & CDate(r(1)).ToString("yyyy-MM-dd") & " " & CDate(r(2)).ToString("yyyy-MM-dd"))
    End Sub

    ' frmMain as Main's Application.Run shows it, past its Load (single-instance check, splash, update check),
    ' with the general selector loaded as its Load does; its reports beside the program (the test host's
    ' start folder is another).
    Private Shared Function Principale() As Zalsanix.frmMain
        Dim f As New Zalsanix.frmMain()
        ' (Mono keeps a form's Load handlers under the key Form.LoadEvent)
        Modulo("VarGlob").GetField("fMain").SetValue(Nothing, f)
        f.GetType().GetField("PercorsoReports", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, Path.Combine(CartellaProgramma(), "Reports"))
        Dim chiave As Object = GetType(Form).GetField("LoadEvent", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim eventi = CType(GetType(System.ComponentModel.Component).GetProperty("Events", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), System.ComponentModel.EventHandlerList)
        eventi.RemoveHandler(chiave, eventi(chiave))
        f.Show()
        f.GetType().GetProperty("CSelettore", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f).Init()
        Application.DoEvents()
        Return f
    End Function

    ' frmMain's selector (cnt_SelettoreAna) above the cards.
    Private Shared Function Selettore(ByVal f As Zalsanix.frmMain) As Zalsanix.cnt_SelettoreAna
        Return CType(f.GetType().GetProperty("CSelettore", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Zalsanix.cnt_SelettoreAna)
    End Function

    ' A click on a button of frmMain's ribbon (a disabled one takes none).
    Private Shared Sub Clic(ByVal f As Zalsanix.frmMain, ByVal pulsante As String)
        Dim b = CType(f.GetType().GetProperty(pulsante, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), C1.Win.C1Ribbon.RibbonButton)
        If b.Enabled Then b.PerformClick()
        Application.DoEvents()
    End Sub

    ' frmPeriodi: March 2024 confirmed.
    Private Shared Function Marzo2024(ByVal d As Form) As Boolean
        Return Periodo(d, "3", "2024", "", "")
    End Function

    ' frmPeriodi: the month and year (and the half-year) confirmed.
    Private Shared Function Periodo(ByVal d As Form, ByVal mese As String, ByVal anno As String, ByVal semestre As String, ByVal annoSemestre As String) As Boolean
        If Not TypeOf d Is Zalsanix.frmPeriodi Then Return False
        Campo(Of ComboBox)(d, "PMese").Text = mese
        Campo(Of ComboBox)(d, "PAnno").Text = anno
        Campo(Of ComboBox)(d, "SMese").Text = semestre
        Campo(Of ComboBox)(d, "SAnno").Text = annoSemestre
        d.BeginInvoke(Sub() ChiamaForm(d, "Pulsantiera_TastoPremuto", 1))
        Return True
    End Function

    ' A control of a form by name.
    Private Shared Function Campo(Of T As Control)(ByVal f As Control, ByVal nome As String) As T
        Return CType(f.Controls.Find(nome, True)(0), T)
    End Function

    ' A record of the sales file: 12 characters of album code, the date, a blank, the period yymm, two blanks,
    ' 13 characters of quantity and a blank (41 in all).
    Private Shared Function Record(ByVal album As String, ByVal periodo As String, ByVal quantita As Integer) As String
        Return album.PadRight(12) & "20240310" & " " & periodo & "  " & quantita.ToString().PadLeft(13) & " "
    End Function

    ' Runs the action answering its dialogs; returns their texts.
    Private Shared Function Chiudendo(ByVal azione As Action, Optional ByVal risposta As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim testi As New List(Of String)
        Dialoghi.Avvia(Sub(t) testi.Add(t), risposta)
        Try
            azione()
        Finally
            Dialoghi.Ferma()
        End Try
        Return testi
    End Function

    ' Area di lavoro -> Artisti called again over the tracks' card: the card in front follows the selector, and a new
    ' artist added on it, saved, changed and saved again is one row.
    <Fact>
    Public Sub SchedaArtista_RichiamataSopraUnAltra_SegueIlSelettoreESalvaUnaRiga()
        Esegui(Cs, "DELETE FROM CO_Anagrafica WHERE Codice = 'Z902'",
               "INSERT INTO CO_Anagrafica (Codice, Comune, Provincia, CAP) VALUES ('Z902', 'BORGO PROVA', 'RM', '00199')",
               "INSERT INTO Cantanti (CoFi, Cogd, Nomd, Cona, Sesso, dNascita) VALUES ('RSSMRA80A01H501U', 'ROSSI', 'MARIO', 'Z902', 'M', '1980-01-01')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaCantanti")
                    Clic(f, "rb_AdL_AnaBrani")
                    Clic(f, "rb_AdL_AnaCantanti")
                    Selettore(f).SetCFCantante("RSSMRA80A01H501U")
                    Application.DoEvents()
                    Dim scheda As Form = f.ActiveMdiChild
                    Assert.Equal("ROSSI", Campo(Of TextBox)(scheda, "txtCognome").Text)
                    Clic(f, "rb_AC_AggiungiScheda")
                    Campo(Of TextBox)(scheda, "txtCodiceFiscale").Text = "VRDNNA85B41Z902X"
                    Campo(Of TextBox)(scheda, "txtCognome").Text = "VERDI"
                    Campo(Of TextBox)(scheda, "txtNome").Text = "ANNA"
                    Campo(Of TextBox)(scheda, "txtSesso").Text = "F"
                    Campo(Of C1.Win.C1Input.C1DateEdit)(scheda, "txtData").Value = New Date(1985, 2, 1)
                    Campo(Of FeniceUC.ucListaComuni)(scheda, "UcComuneNasc").ImpostaComune("Z902")
                    Clic(f, "rb_AC_Salva")
                    Campo(Of TextBox)(scheda, "txtNomedarte").Text = "ANNINA"
                    Clic(f, "rb_AC_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Assert.Equal({"RSSMRA80A01H501U  ROSSI", "VRDNNA85B41Z902X ANNINA VERDI"},
                     From r As DataRow In Leggi(Cs, "SELECT CoFi, Pseudonimo, Cogd FROM Cantanti ORDER BY CoFi").Rows
                     Select r(0) & " " & r(1).ToString() & " " & r(2))
    End Sub

    ' The track card from the ribbon: an artist with two tracks and one of them chosen in the selector, then "Tutti" in
    ' the track list: the card shows the artist's tracks (no filter on that list), not the empty panel.
    <Fact>
    Public Sub SchedaBrano_TuttiNelSelettore_MostraIBraniDellArtista()
        Esegui(Cs, "INSERT INTO Cantanti (CoFi, Cogd, Nomd, Sesso) VALUES ('RSSMRA80A01H501U', 'ROSSI', 'MARIO', 'M')",
               "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400001', '2024-05-02', 'PRIMO')",
               "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400002', '2024-05-02', 'SECONDO')",
               "INSERT INTO BraniCantanti (ISRC, CoFi) VALUES ('ITABC2400001', 'RSSMRA80A01H501U')",
               "INSERT INTO BraniCantanti (ISRC, CoFi) VALUES ('ITABC2400002', 'RSSMRA80A01H501U')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetCFCantante("RSSMRA80A01H501U")
                    Selettore(f).SetISRC("ITABC2400002")
                    Application.DoEvents()
                    Selettore(f).SetISRC("  Tutti")
                    Application.DoEvents()
                    Dim scheda As Form = f.ActiveMdiChild
                    Assert.True(Campo(Of Panel)(scheda, "Panel1").Visible)
                    Assert.Contains(Campo(Of TextBox)(scheda, "txtISRC").Text, {"ITABC2400001", "ITABC2400002"})
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
    End Sub

    ' The track card from the ribbon with "Tutti" in the track list, then another ribbon tab and back (the selector
    ' reloads its lists on the tab change): the list still says "Tutti" and the card still shows the tracks.
    <Fact>
    Public Sub SchedaBrano_TuttiNelSelettore_RestaDopoIlCambioDiScheda()
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400001', '2024-05-02', 'PRIMO')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("  Tutti")
                    Application.DoEvents()
                    Dim nastro = Campo(Of C1.Win.C1Ribbon.C1Ribbon)(f, "C1Ribbon1")
                    Dim scheda = nastro.SelectedTab
                    nastro.SelectedTab = CType(f.GetType().GetProperty("rb_AdL", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), C1.Win.C1Ribbon.RibbonTab)
                    nastro.SelectedTab = scheda
                    Application.DoEvents()
                    Assert.Equal("  Tutti", Campo(Of ComboBox)(Selettore(f), "cmbBrano").SelectedValue)
                    Assert.True(Campo(Of Panel)(f.ActiveMdiChild, "Panel1").Visible)
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
    End Sub

    ' The track card from the ribbon showing two tracks, one on an album and one on none, stepped with its navigator:
    ' the albums grid belongs to the track shown.
    <Fact>
    Public Sub SchedaBrano_Navigatore_LeGriglieSeguonoIlBranoMostrato()
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400001', '2024-05-02', 'ALBA')",
               "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400002', '2024-05-02', 'TRAMONTO')",
               "INSERT INTO LabelCopy (CodLabelCopy, Titolo) VALUES ('LC001', 'ALBUM')",
               "INSERT INTO LabelCopyBrani (CodLabelCopy, ISRC) VALUES ('LC001', 'ITABC2400001')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("  Tutti")
                    Application.DoEvents()
                    Dim scheda As Form = f.ActiveMdiChild
                    Campo(Of BindingNavigator)(scheda, "bnBrani").MoveNextItem.PerformClick()
                    Application.DoEvents()
                    Assert.Equal(If(Campo(Of TextBox)(scheda, "txtISRC").Text = "ITABC2400001", 1, 0),
                                 CType(Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(scheda, "GridLabelCopy").DataSource, BindingSource).Count)
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
    End Sub

    ' The album card from the ribbon showing two albums, stepped with its navigator, then a title typed in: closing
    ' the card asks to save the change, and Yes stores it.
    <Fact>
    Public Sub SchedaAlbum_Navigatore_LaModificaChiedeDiSalvareAllaChiusura()
        Dim codice As String = ""
        Esegui(Cs, "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC001', 'PRIMO', '2024-05-02')",
               "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC002', 'SECONDO', '2024-05-02')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaLabelCopy")
                    Selettore(f).SetCodLC("  Tutti")
                    Application.DoEvents()
                    Dim scheda As Form = f.ActiveMdiChild
                    Campo(Of BindingNavigator)(scheda, "bnLCopy").MoveNextItem.PerformClick()
                    Application.DoEvents()
                    Dim titolo = Campo(Of TextBox)(scheda, "txtTitolo")
                    titolo.Focus()
                    Application.DoEvents()
                    codice = Campo(Of TextBox)(scheda, "txtCodLCopy").Text
                    titolo.Text = "NUOVO"
                    Clic(f, "rb_ALC_Chiudi")
                End Sub)

            Assert.True(aperti.Count = 1 AndAlso aperti(0).StartsWith("Alcune modifiche non sono state salvate"), String.Join(vbLf, aperti))
        End Using
        Assert.Equal("NUOVO", Leggi(Cs, "SELECT Titolo FROM LabelCopy WHERE CodLabelCopy = '" & codice & "'").Rows(0)(0))
    End Sub

    ' The same on the track card: two tracks, stepped with the navigator, a title typed in; closing asks to save.
    <Fact>
    Public Sub SchedaBrano_Navigatore_LaModificaChiedeDiSalvareAllaChiusura()
        Dim codice As String = ""
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400001', '2024-05-02', 'ALBA')",
               "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400002', '2024-05-02', 'TRAMONTO')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("  Tutti")
                    Application.DoEvents()
                    Dim scheda As Form = f.ActiveMdiChild
                    Campo(Of BindingNavigator)(scheda, "bnBrani").MoveNextItem.PerformClick()
                    Application.DoEvents()
                    Dim titolo = Campo(Of TextBox)(scheda, "txtTitolo")
                    titolo.Focus()
                    Application.DoEvents()
                    codice = Campo(Of TextBox)(scheda, "txtISRC").Text
                    titolo.Text = "NUOVO"
                    Clic(f, "rbn_AB_Chiudi")
                End Sub)

            Assert.True(aperti.Count = 1 AndAlso aperti(0).StartsWith("Alcune modifiche non sono state salvate"), String.Join(vbLf, aperti))
        End Using
        Assert.Equal("NUOVO", Leggi(Cs, "SELECT Titolo FROM Brani WHERE ISRC = '" & codice & "'").Rows(0)(0))
    End Sub


    ' The track card: a track with no recording date, its title changed; closing with Yes is refused (no date) and the
    ' card stays open. A track then chosen in the selector asks again about the change and, answered No, is shown.
    <Fact>
    Public Sub SchedaBrano_ChiusuraColSalvataggioRifiutato_IlSelettoreRicaricaAncora()
        Esegui(Cs, "INSERT INTO Brani (ISRC, Titolo) VALUES ('ITABC2400001', 'ALBA')",
               "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400002', '2024-05-02', 'TRAMONTO')")
        Dim chiesto As Integer

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("ITABC2400001")
                    Application.DoEvents()
                    Dim scheda As Form = f.ActiveMdiChild
                    Dim titolo = Campo(Of TextBox)(scheda, "txtTitolo")
                    titolo.Focus()
                    Application.DoEvents()
                    titolo.Text = "NUOVO"
                    Clic(f, "rbn_AB_Chiudi")
                    Selettore(f).SetISRC("ITABC2400002")
                    Application.DoEvents()
                    Assert.Equal("ITABC2400002", Campo(Of TextBox)(scheda, "txtISRC").Text)
                End Sub,
                Function(d) Modifiche(d, chiesto, DialogResult.Yes, DialogResult.No))

            Assert.Equal({"Alcune modifiche", "Impossibile inserire prima rilevazione per mancanza data di registrazione del brano!", "Alcune modifiche"},
                         From t In aperti Select If(t.StartsWith("Alcune modifiche"), "Alcune modifiche", t))
        End Using
    End Sub

    ' The track card: a track with no recording date, its title changed, then another track chosen in the selector;
    ' Yes to saving is refused (no date): the card keeps the track and its change.
    <Fact>
    Public Sub SchedaBrano_CambioDiSelettoreColSalvataggioRifiutato_TieneLaModifica()
        Esegui(Cs, "INSERT INTO Brani (ISRC, Titolo) VALUES ('ITABC2400001', 'ALBA')",
               "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400002', '2024-05-02', 'TRAMONTO')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("ITABC2400001")
                    Application.DoEvents()
                    Dim scheda As Form = f.ActiveMdiChild
                    Dim titolo = Campo(Of TextBox)(scheda, "txtTitolo")
                    titolo.Focus()
                    Application.DoEvents()
                    titolo.Text = "NUOVO"
                    Selettore(f).SetISRC("ITABC2400002")
                    Application.DoEvents()
                    Assert.Equal({"ITABC2400001", "NUOVO"}, {Campo(Of TextBox)(scheda, "txtISRC").Text, titolo.Text})
                End Sub)

            Assert.Equal(2, aperti.Count)
            Assert.Equal("Impossibile inserire prima rilevazione per mancanza data di registrazione del brano!", aperti(1))
        End Using
    End Sub

    ' The album card: a title changed, closing cancelled; an album then chosen in the selector asks again about the
    ' change and, answered No, is shown.
    <Fact>
    Public Sub SchedaAlbum_ChiusuraAnnullata_IlSelettoreRicaricaAncora()
        Esegui(Cs, "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC001', 'PRIMO', '2024-05-02')",
               "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC002', 'SECONDO', '2024-05-02')")
        Dim chiesto As Integer

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaLabelCopy")
                    Selettore(f).SetCodLC("LC001")
                    Application.DoEvents()
                    Dim scheda As Form = f.ActiveMdiChild
                    Dim titolo = Campo(Of TextBox)(scheda, "txtTitolo")
                    titolo.Focus()
                    Application.DoEvents()
                    titolo.Text = "NUOVO"
                    Clic(f, "rb_ALC_Chiudi")
                    Selettore(f).SetCodLC("LC002")
                    Application.DoEvents()
                    Assert.Equal("LC002", Campo(Of TextBox)(scheda, "txtCodLCopy").Text)
                End Sub,
                Function(d) Modifiche(d, chiesto, DialogResult.Cancel, DialogResult.No))

            Assert.Equal(2, chiesto)
        End Using
    End Sub

    ' The "unsaved changes" question answered in turn with the given buttons; other dialogs are left to Dialoghi.
    Private Shared Function Modifiche(ByVal d As Form, ByRef chiesto As Integer, ByVal ParamArray risposte() As DialogResult) As Boolean
        Dim testo = d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If testo Is Nothing OrElse Not CStr(testo.GetValue(d)).StartsWith("Alcune modifiche") Then Return False
        Dim r As DialogResult = risposte(chiesto)
        chiesto += 1
        ' (Mono's message box names its buttons' results loosely: found by their text)
        d.Controls.OfType(Of Button).First(Function(b) b.Text = r.ToString()).PerformClick()
        Return True
    End Function

    ' Quick add on an album: three tracks typed in, the second with a date that is no date. The save stops there:
    ' the error is shown and the form stays open with the rows (the first track is saved, the third is not).
    <Fact>
    Public Sub AggiuntaRapida_UnaDataErrata_MostraLErroreENonChiude()
        Esegui(Cs, "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC009', 'ALBUM PROVA', '2024-05-02')")
        Using d = AggiuntaRapida({"ITUM71234561", "UNO", "02/05/2024"}, {"ITUM71234562", "DUE", "31/02/2024"}, {"ITUM71234563", "TRE", "02/05/2024"})
            Dim aperti = Chiudendo(Sub() d.UcPulsantiera1_TastoPremuto(1))

            Assert.Equal(2, aperti.Count)
            Assert.StartsWith("Salva - frmAggiuntaRapida - ", aperti(1))
            Assert.True(d.Visible)
        End Using
        Assert.Equal({"ITUM71234561"}, From r As DataRow In Leggi(Cs, "SELECT ISRC FROM Brani").Rows Select r(0))
    End Sub

    ' Quick add on an album: a track typed in with its code and date only (the title is not asked for) is saved with
    ' an empty title and linked to the album.
    <Fact>
    Public Sub AggiuntaRapida_BranoSenzaTitolo_Salvato()
        Esegui(Cs, "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC009', 'ALBUM PROVA', '2024-05-02')")
        Using d = AggiuntaRapida({"ITUM71234561", Nothing, "02/05/2024"})
            Dim aperti = Chiudendo(Sub() d.UcPulsantiera1_TastoPremuto(1))

            Assert.Equal({"Procedere con l'inserimento dei dati?"}, aperti)
        End Using
        Assert.Equal({"ITUM71234561  2024-05-02"}, From r As DataRow In Leggi(Cs, "SELECT ISRC, Titolo, Data FROM Brani").Rows
                                                  Select r(0) & " " & r(1).ToString() & " " & CDate(r(2)).ToString("yyyy-MM-dd"))
        Assert.Equal({"LC009 ITUM71234561"}, From r As DataRow In Leggi(Cs, "SELECT CodLabelCopy, ISRC FROM LabelCopyBrani").Rows Select r(0) & " " & r(1))
    End Sub

    ' frmAggiuntaRapida on album LC009, shown, its grid holding the rows typed in (code, title, date) and the new-row
    ' line below them; each code checked as its edit does.
    Private Shared Function AggiuntaRapida(ByVal ParamArray righe()() As String) As Zalsanix.frmAggiuntaRapida
        Dim d As New Zalsanix.frmAggiuntaRapida("LC009", New Date(2024, 5, 2))
        d.Show()
        Dim g = Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(d, "fgrid")
        g.Rows.Count = righe.Length + 2
        For r As Integer = 1 To righe.Length
            For c As Integer = 1 To 3
                If righe(r - 1)(c - 1) IsNot Nothing Then g(r, c) = righe(r - 1)(c - 1)
            Next
            ChiamaForm(d, "fgrid_AfterEdit", g, New C1.Win.C1FlexGrid.RowColEventArgs(r, 1))
        Next
        Return d
    End Function

    ' The album card: the album chosen in the selector, its date corrected and saved: its first sale (the one-day
    ' period) moves to the new date; the later sale stays.
    <Fact>
    Public Sub SchedaAlbum_DataCorretta_SpostaLaPrimaRilevazione()
        Esegui(Cs, "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC009', 'ALBUM PROVA', '2024-05-02')",
               "INSERT INTO StoricoBrani (CodLabelCopy, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('LC009', '2024-05-12', 0, '2024-05-02', '2024-05-02')",
               "INSERT INTO StoricoBrani (CodLabelCopy, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('LC009', '2024-07-12', 300, '2024-06-01', '2024-06-30')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaLabelCopy")
                    Selettore(f).SetCodLC("LC009")
                    Application.DoEvents()
                    Dim data = Campo(Of C1.Win.C1Input.C1DateEdit)(f.ActiveMdiChild, "C1DateEdit1")
                    data.Focus()
                    Application.DoEvents()
                    data.Value = New Date(2024, 4, 20)
                    Clic(f, "rb_ALC_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Assert.Equal({"0 2024-04-20 2024-04-20", "300 2024-06-01 2024-06-30"},
                     From r As DataRow In Leggi(Cs, "SELECT Quantita, PeriodoDal, PeriodoAl FROM StoricoBrani ORDER BY ID").Rows
                     Select r(0) & " " & CDate(r(1)).ToString("yyyy-MM-dd") & " " & CDate(r(2)).ToString("yyyy-MM-dd"))
    End Sub

    ' The track card, a sale removed: of two sales entered the same day (May and June), the June one is clicked and
    ' removed (confirmed); the May one stays.
    <Fact>
    Public Sub SchedaBrano_RimuoviLaRilevazioneCliccata_NonQuellaDelloStessoGiorno()
        Esegui(Cs, "INSERT INTO Brani (ISRC, Data, Titolo) VALUES ('ITABC2400010', '2024-05-02', 'BRANO SOLO')",
               "INSERT INTO StoricoBrani (ISRC, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('ITABC2400010', '2024-07-01', 100, '2024-05-01', '2024-05-31')",
               "INSERT INTO StoricoBrani (ISRC, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('ITABC2400010', '2024-07-01', 250, '2024-06-01', '2024-06-30')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaBrani")
                    Selettore(f).SetISRC("ITABC2400010")
                    Application.DoEvents()
                    Dim vista = Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f.ActiveMdiChild, "GridStorico").Controls.OfType(Of DataGridView).Single()
                    Dim riga = vista.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells("Quantita").Value) = "250")
                    Dim prima = vista.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).First()
                    Dim cella = vista.GetCellDisplayRectangle(prima.Index, riga.Index, False)
                    For Each evento In {"OnMouseDown", "OnMouseUp"}
                        GetType(DataGridView).GetMethod(evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(vista, {New MouseEventArgs(MouseButtons.Left, 1, cella.X + 5, cella.Y + 5, 0)})
                    Next
                    Clic(f, "rb_AB_StoricoB_Rimuovi")
                End Sub)

            Assert.Equal({"Si desidera veramente rimuovere le rilevazioni selezionate?"}, aperti)
        End Using
        Assert.Equal({"100"}, From r As DataRow In Leggi(Cs, "SELECT Quantita FROM StoricoBrani").Rows Select CStr(r(0)))
    End Sub

    ' The album card: an album whose one sale spans a month (no one-day first sale) gets a date and is saved: the
    ' first sale is added on that date, the "Totale" row above the sales is no first sale to update (find 54).
    <Fact>
    Public Sub SchedaAlbum_SenzaPrimaRilevazione_LaAggiunge()
        Esegui(Cs, "INSERT INTO LabelCopy (CodLabelCopy, Titolo, Data) VALUES ('LC009', 'ALBUM PROVA', '2024-05-02')",
               "INSERT INTO StoricoBrani (CodLabelCopy, DataInserimento, Quantita, PeriodoDal, PeriodoAl) VALUES ('LC009', '2024-07-12', 300, '2024-06-01', '2024-06-30')")

        Using f = Principale()
            Dim aperti = Chiudendo(
                Sub()
                    Clic(f, "rb_AdL_AnaLabelCopy")
                    Selettore(f).SetCodLC("LC009")
                    Application.DoEvents()
                    Dim data = Campo(Of C1.Win.C1Input.C1DateEdit)(f.ActiveMdiChild, "C1DateEdit1")
                    data.Focus()
                    Application.DoEvents()
                    data.Value = New Date(2024, 4, 20)
                    Clic(f, "rb_ALC_Salva")
                End Sub)

            Assert.True(aperti.Count = 0, String.Join(vbLf, aperti))
        End Using
        Assert.Equal({"300 2024-06-01 2024-06-30", "0 2024-04-20 2024-04-20"},
                     From r As DataRow In Leggi(Cs, "SELECT Quantita, PeriodoDal, PeriodoAl FROM StoricoBrani ORDER BY ID").Rows
                     Select r(0) & " " & CDate(r(1)).ToString("yyyy-MM-dd") & " " & CDate(r(2)).ToString("yyyy-MM-dd"))
    End Sub

End Class
