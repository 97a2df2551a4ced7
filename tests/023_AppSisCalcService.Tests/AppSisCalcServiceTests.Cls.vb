Imports AppSisCalc_Service
Imports Xunit

' More cases of the worker (its queue, its event log), on AppSisCalcServiceTests' helpers.
Partial Public Class AppSisCalcServiceTests

    <Fact>
    Public Sub Attivita1_PiuEroganti_SenzaDipendentiDaElaborare_NonCalcolaNessuno()
        ' With more than one employer only the employees to work on (Flst) are calculated: employer 168 has none.
        CreaErogante(167)
        CreaErogante(168)
        Esegui(csLav, "UPDATE Z_AnaDP SET Flst = 0 WHERE CodErogante = 168")

        ' The employer list is three-digit codes run together: "167168" is employers 167 and 168;
        ' the employee list is empty.
        Elabora(67, 1, "167168", "", "")

        ' Item 1 of CreaErogante is DP 301 (1000) times 2, so 2000.
        Assert.Equal(2000D, CDec(Leggi(csLav, "SELECT RV FROM Z_TabRisultati WHERE CodErogante = 167 AND CodDipendente = 1 AND Voce = 1")))
        Assert.Equal(0, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_TabRisultati WHERE CodErogante = 168")))
    End Sub

    <Fact>
    Public Sub RegistraEvento_ArchiviaTabPer_RegistraIlTestoPassato()
        ' The archive-table event has a code of its own, so it is not logged as an options change with no text.
        GlobConnStringGen = csGen
        ' RegistraEvento is called directly, not through Elabora, so the module's connections,
        ' user and archive are set here by hand.
        GlobGen = New SqlClient.SqlConnection(csGen)
        GlobEro = New SqlClient.SqlConnection(csLav)
        sc_SisCalc.IDUtente = "69"
        sc_SisCalc.Archivio = "APWCORRENTE"

        RegistraEvento(E_Eventi.Reg_ArchiviaTabPer, -1, -1, "Tabella percipienti")

        ' The event row is looked up by user 69 in APWGEN, the catalog GlobConnStringGen points
        ' at.
        Assert.Equal("Tabella percipienti", Leggi(csGen, "SELECT Descrizione FROM E_RegistroEventi WHERE IDUtente = 69"))
    End Sub

    <Fact>
    Public Sub Attivita10_Cittadinanza_CercaLaNazioneDelDipendente_ItaliaSeVuota()
        ' The layout of TipoXML 8 (a bit no other test asks for) is db/'s TipoXML 1 plus Cittadinanza (S07, computed).
        Esegui(csGen, "INSERT INTO CO_Nazioni (Cod_Cittadinanza, Des_Nazione) VALUES ('000', 'ITALIA'), ('203', 'SPAGNA');
INSERT INTO M_UniEMENS (Livello, Ordinamento, Sottolivello, Chiave, Sottochiave, Tipo, Obbligatorio, LunghMax, DP, OrigineDP, Attributo, TipoAttributo, DPAttributo, TipoXML)
SELECT Livello, Ordinamento, Sottolivello, Chiave, Sottochiave, Tipo, Obbligatorio, LunghMax, DP, OrigineDP, Attributo, TipoAttributo, DPAttributo, 8 FROM M_UniEMENS WHERE TipoXML = 1;
INSERT INTO M_UniEMENS (Livello, Ordinamento, Sottolivello, Chiave, Sottochiave, Tipo, Obbligatorio, LunghMax, DP, OrigineDP, TipoXML) VALUES (5, 4, 0, 'Cittadinanza', 'Cittadinanza', 2, 1, 3, 'S07', 4, 8)")
        ' Employee 1 has no s07 and employee 2 has 'SPAGNA'; both get the same Z_NumDP_Ela 1065
        ' row as the other UniEMENS tests, and the period table gives March 2024.
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, PiCf, Stdm, s30) VALUES (32, 'DITTA UNIEMENS', '01234567890', 1, '2');
INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (32, 1, 1, 'VERDI', 'ANNA', 'VRDNNA85M41H501Z');
INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi, s07) VALUES (32, 2, 1, 'GARCIA', 'LUIS', 'GRCLSU80A01Z131X', 'SPAGNA');
INSERT INTO Z_AusMeseTab (CodErogante, Desp, Dat1, Dat2) VALUES (32, 'MARZO 2024', '01/03/2024', '31/03/2024');
INSERT INTO P_TabCauPre (CodErogante, Codi, Caus, Tipo) VALUES (32, 1, 'ORDINARIO', 'ORD');
INSERT INTO Z_TabOrdEla (CodErogante, Nuri, Liv1, Liv2, Liv3, Dett, Cres) VALUES (32, 16, 0, 0, 0, 'C', 'C');
INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (32, 1, 1065, 1), (32, 2, 1065, 1)")
        ' A new folder name per run, 32 hex digits from the GUID; the folder is not created here,
        ' so the run must create it for the file to load.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "uniemens_" & Guid.NewGuid().ToString("N"), "uniemens.xml")

        ' "0000100002" is employees 1 and 2 as five-digit codes; the parameters are KEY=value
        ' pairs joined by &, with the destination path last.
        Assert.Equal(2000, Elabora(70, 10, "032", "0000100002", "PERIODO=202403&TIPOXML=8&DESTINAZIONE=" & file))

        Dim denunce = XDocument.Load(file).Root.Element("Azienda").Elements("DenunciaIndividuale")
        ' Denunce follow employee order: employee 1 has no s07 and gets ITALIA's code 000,
        ' employee 2's 'SPAGNA' is looked up in CO_Nazioni to 203.
        Assert.Equal({"000", "203"}, denunce.Select(Function(d) d.Element("Cittadinanza").Value))
    End Sub

    <Fact>
    Public Sub Attivita10_DueRichiesteNellaStessaEsecuzione_ScrivonoEntrambeIlFile()
        ' The worker drains its queue in one process, so the module's state must serve a second UniEMENS request.
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, PiCf, Stdm, s30) VALUES (33, 'DITTA DUE', '01234567890', 1, '2');
INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (33, 1, 1, 'BIANCHI', 'ELSA', 'BNCLSE85M41H501X');
INSERT INTO Z_AusMeseTab (CodErogante, Desp, Dat1, Dat2) VALUES (33, 'MARZO 2024', '01/03/2024', '31/03/2024');
INSERT INTO P_TabCauPre (CodErogante, Codi, Caus, Tipo) VALUES (33, 1, 'ORDINARIO', 'ORD');
INSERT INTO Z_TabOrdEla (CodErogante, Nuri, Liv1, Liv2, Liv3, Dett, Cres) VALUES (33, 16, 0, 0, 0, 'C', 'C');
INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (33, 1, 1065, 1)")
        ' Both files go in one new folder, so the second request writes where the first already
        ' wrote.
        Dim cartella As String = IO.Path.Combine(IO.Path.GetTempPath(), "uniemens_" & Guid.NewGuid().ToString("N"))

        Assert.Equal(2000, Elabora(71, 10, "033", "00001", "PERIODO=202403&TIPOXML=1&DESTINAZIONE=" & IO.Path.Combine(cartella, "1.xml")))
        ' Same user, employer and employee: only the destination differs, and the second call must
        ' also end with 2000.
        Assert.Equal(2000, Elabora(71, 10, "033", "00001", "PERIODO=202403&TIPOXML=1&DESTINAZIONE=" & IO.Path.Combine(cartella, "2.xml")))

        Assert.True(IO.File.Exists(IO.Path.Combine(cartella, "2.xml")))
    End Sub

    ' Activity 10 with duplication on (A_GlobSetup o10) copies the presence sheets of the employee named in Enda.
    Private Shared Sub CreaEroganteDuplica(ByVal erog As Integer, ByVal idUtente As Integer)
        ' The setup row is keyed by the test's own user, so duplication (o10) and the sender data
        ' apply only to that user's requests.
        Esegui(csGen, $"INSERT INTO A_GlobSetup (ID, t1, t9, t10, t12, n3, o10) VALUES ({idUtente}, 'STUDIO PROVA', '01234567890', 'RSSMRA80A01H501U', '7000', 1, 1)")
        ' Employee 1's sheet for period 03/2024 sets only g01 and g04, both to '8'; it is the
        ' sheet the two tests below keep or copy.
        Esegui(csLav, $"INSERT INTO G_AnaErog (CodErogante, Rags, PiCf, Stdm, s30) VALUES ({erog}, 'DITTA PRESENZE', '01234567890', 1, '2');
INSERT INTO Z_AusMeseTab (CodErogante, Desp, Dat1, Dat2) VALUES ({erog}, 'MARZO 2024', '01/03/2024', '31/03/2024');
INSERT INTO P_TabCauPre (CodErogante, Codi, Caus, Tipo) VALUES ({erog}, 1, 'ORDINARIO', 'ORD');
INSERT INTO Z_TabOrdEla (CodErogante, Nuri, Liv1, Liv2, Liv3, Dett, Cres) VALUES ({erog}, 16, 0, 0, 0, 'C', 'C');
INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES ({erog}, 1, 1, 'VERDI', 'ANNA', 'VRDNNA85M41H501Z');
INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 1065, 1);
INSERT INTO P_GesPresenzeLU (CodErogante, Peri, CodDipendente, Codi, tVmor, tVmgg, g01, g04, Cofi, Blocco, Descrizione) VALUES ({erog}, '03/2024', 1, 1, 8, 1, '8', '8', 'VRDNNA85M41H501Z', 0, 'ORDINARIO')")
    End Sub

    <Fact>
    Public Sub Attivita10_DuplicaPresenze_DipendenteSuSeStesso_TieneIFogli()
        ' Employee 1 names himself in Enda: his sheet is the copy already.
        CreaEroganteDuplica(34, 72)
        ' Enda names employee 1 for every employee of employer 34, and employee 1 is the only one.
        Esegui(csLav, "UPDATE Z_AnaDP SET Enda = '1' WHERE CodErogante = 34")

        Assert.Equal(2000, Elabora(72, 10, "034", "00001", "PERIODO=202403&TIPOXML=1&DESTINAZIONE=" & IO.Path.Combine(IO.Path.GetTempPath(), "uniemens_" & Guid.NewGuid().ToString("N"), "u.xml")))

        ' g04 still holds '8', so copying onto himself leaves the sheet as it was.
        Assert.Equal("8", CStr(Leggi(csLav, "SELECT g04 FROM P_GesPresenzeLU WHERE CodErogante = 34 AND CodDipendente = 1")))
    End Sub

    <Fact>
    Public Sub Attivita10_DuplicaPresenze_CopiaIFogliSulDipendente()
        ' Employee 2 takes employee 1's sheet (blank days included) in place of his own.
        CreaEroganteDuplica(35, 73)
        ' Employee 2 starts with a February sheet of '4's, which the copy must replace.
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi, Enda) VALUES (35, 2, 1, 'NERI', 'ELIO', 'NREELI80A01H501X', '1');
INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (35, 2, 1065, 1);
INSERT INTO P_GesPresenzeLU (CodErogante, Peri, CodDipendente, Codi, tVmor, tVmgg, g01, g04, Cofi, Blocco, Descrizione) VALUES (35, '02/2024', 2, 1, 4, 1, '4', '4', 'NREELI80A01H501X', 0, 'ORDINARIO')")

        ' "0000100002" passes both employees, so employee 2's sheet is handled in the same request
        ' as employee 1's.
        Assert.Equal(2000, Elabora(73, 10, "035", "0000100002", "PERIODO=202403&TIPOXML=1&DESTINAZIONE=" & IO.Path.Combine(IO.Path.GetTempPath(), "uniemens_" & Guid.NewGuid().ToString("N"), "u.xml")))

        ' Period and g04 both come from employee 1's sheet: "03/2024" and "8" joined by a space.
        Assert.Equal("03/2024 8", CStr(Leggi(csLav, "SELECT Peri + ' ' + g04 FROM P_GesPresenzeLU WHERE CodErogante = 35 AND CodDipendente = 2")))
    End Sub

End Class
