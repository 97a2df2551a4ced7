Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading
Imports AppSisCalc_Service
Imports TestSupport
Imports Xunit

' The calculation worker through the SQL Server stand-in: each test queues a request in APWGEN.Y_ChiamateServer
' for its own user and runs the worker's queue (mdlMain.ProcessaDati) in process, with the connections that
' Main builds from the command line "IDUtente,Server". The catalogs come from db/APWGEN and db/APWCORRENTE.
Public Class AppSisCalcServiceTests

    ''' <summary>
    ''' Shared, because the Shared constructor and the Shared helpers use them.
    ''' </summary>
    Private Shared ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private Shared ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")

    ''' <summary>
    ''' The text may hold several statements separated by semicolons and newlines, as CreaErogante's
    ''' batch does; it runs as one command on a fresh connection.
    ''' </summary>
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

    ' Queues a request and runs the worker for its user as Main does: returns the request's final Stato.
    Private Shared Function Elabora(ByVal idUtente As Integer, ByVal attivita As Integer, ByVal elencoErog As String,
                                    ByVal elencoPerc As String, ByVal parametri As String) As Integer
        ' A new session code for each call, so the Stato read back belongs to this request even
        ' when one user queues several.
        Dim sessione As Guid = Guid.NewGuid()
        ' The request enters with Stato 0; Elabora reports whatever value ProcessaDati leaves in
        ' it.
        Esegui(csGen, "INSERT INTO Y_ChiamateServer (CodiceSessione, IDUtente, Archivio, Attivita, Priorita, ElencoErog, ElencoPerc, Parametri, DataInserimento, Stato) " &
               $"VALUES ('{sessione}', {idUtente}, 'APWCORRENTE', {attivita}, 0, '{elencoErog}', '{elencoPerc}', '{parametri}', GETDATE(), 0)")
        ' Set on the test thread, where ProcessaDati runs below; the data here writes dates day
        ' first, as in 31/03/2024.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        GlobSVR = SqlStandIn.Shared.Server
        ' Rebuilt on every call from GlobSVR, the catalog in sc_SisCalc.DBGen and the module's
        ' GlobUID and GlobPWD, so the shared module state points at the current server before the
        ' queue runs.
        GlobConnStringGen = "Data Source=" & GlobSVR & ";Initial Catalog=" & sc_SisCalc.DBGen & ";User ID=" & GlobUID & ";Password=" & GlobPWD
        scLocSto = "Data Source=" & GlobSVR & ";Initial Catalog=APWSTORICO;User ID=" & GlobUID & ";Password=" & GlobPWD
        ' New connection objects each time, so one request does not reuse the connections left by
        ' the last.
        GlobGen = New SqlConnection(GlobConnStringGen)
        LocSTO = New SqlConnection(scLocSto)
        ' Runs synchronously here with no time limit; ProcedureTests runs the same call on a task
        ' with a wait.
        Assert.True(mdlMain.ProcessaDati(idUtente))
        Return CInt(Leggi(csGen, $"SELECT Stato FROM Y_ChiamateServer WHERE CodiceSessione = '{sessione}'"))
    End Function

    ' An employer with one employee and two items: item 1 = DP 301 x 2, item 2 = item 1 + 100.
    Private Shared Sub CreaErogante(ByVal erog As Integer)
        ' The rules give item 1 = DP 301 (1000) × CN 2 = 2000 and item 2 = RV 1 (2000) + CN 100 =
        ' 2100; the address uses municipality H501, inserted by the Shared constructor.
        Esegui(csLav, $"INSERT INTO G_AnaErog (CodErogante, Rags, s30) VALUES ({erog}, 'DITTA PROVA', '2');
INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES ({erog}, 1, 1, 'ROSSI', 'MARIO', 'RSSMRA80A01H501U');
INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, Indd, Cmre, Pvre, Capd, Coco, Blocco) VALUES ({erog}, 1, '2000-01-01', 'VIA ROMA 1', 'ROMA', 'RM', '00100', 'H501', 0);
INSERT INTO Z_AusMeseTab (CodErogante, Desp, Dat1, Dat2) VALUES ({erog}, 'MARZO 2024', '01/03/2024', '31/03/2024');
INSERT INTO Z_ControlloStato (CodErogante, F1, F5, F8, F10) VALUES ({erog}, 1, 1, 1, 1);
INSERT INTO Z_TabCatDes (CodErogante, IDDeco, Deco) VALUES ({erog}, 1, 'IMPIEGATI');
INSERT INTO Z_TabCatDati (CodErogante, Qudi, Lidi, Deta, Aeta, Danz, Aanz) VALUES ({erog}, 1, 1, 0, 99, 0, 99);
INSERT INTO Z_TabSerDati (CodErogante, IdRi, IDCo, Impo) VALUES ({erog}, 1, 1, 0);
INSERT INTO Z_TabDate (CodErogante, Nuri, Data) VALUES ({erog}, 1, '01/01/2024');
INSERT INTO Z_TabIRPEF (CodErogante, NuTa, Nuri, Scan, Scme, Iman, Imme, Perc) VALUES ({erog}, 1, 1, 15000, 1250, 23, 23, 0);
INSERT INTO Z_SCaTe (CodErogante, Covo, Devo, Tipo, INPS, IRPE, TFRA, D201, D202, D203, D204, D205, D206, D207, D208, D209, D210, Qual, Inib, STCe, STBo, Totalizzatori) VALUES ({erog}, 1, 'PAGA BASE', 'N', '+', '+', '+', '', '', '', '', '', '', '', '', '', '', 1, 0, 0, 0, '0000000000');
INSERT INTO Z_SCaTe (CodErogante, Covo, Devo, Tipo, INPS, IRPE, TFRA, D201, D202, D203, D204, D205, D206, D207, D208, D209, D210, Qual, Inib, STCe, STBo, Totalizzatori) VALUES ({erog}, 2, 'TOTALE', 'N', '', '', '', '', '', '', '', '', '', '', '', '', '', 1, 0, 0, 0, '0000000000');
INSERT INTO Z_SCaRi (CodErogante, CoVo, NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr) VALUES ({erog}, 1, 1, 'RV', '1', 'DP', '301', 'X', 'CN', '2', '');
INSERT INTO Z_SCaRi (CodErogante, CoVo, NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr) VALUES ({erog}, 2, 1, 'RV', '2', 'RV', '1', '+', 'CN', '100', '');
INSERT INTO Z_NumDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 301, 1000);
INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 133, '1');
INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 134, '1');
INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 266, '01/01/2020');
INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 267, '01/01/2020')")
    End Sub

    ''' <summary>
    ''' Runs once, before the class is first used, so the municipality and region rows every
    ''' employer shares are inserted a single time.
    ''' </summary>
    Shared Sub New()
        Esegui(csGen, "INSERT INTO CO_Comuni (Versione, Codice, Comune, Aliquota) VALUES ('2024', 'H501', 'ROMA', 0.9);
INSERT INTO CO_Regioni (IDReg, DERE, CORE, ALAG) VALUES (1, 'LAZIO', 'LA', 1.73)")
    End Sub

    <Fact>
    Public Sub Attivita0_ChiudeLaRichiestaCon2000_EAvvisaIlMonitor()
        Assert.Equal(2000, Elabora(10, 0, "", "", ""))
        ' The request row is found by user 10 alone, which works as no other test queues for that
        ' user.
        Assert.Equal(True, CBool(Leggi(csGen, "SELECT AvvisaMonitor FROM Y_ChiamateServer WHERE IDUtente = 10")))
        ' IsType of DateTime fails on DBNull, so this checks that DataStato was set.
        Assert.IsType(Of DateTime)(Leggi(csGen, "SELECT DataStato FROM Y_ChiamateServer WHERE IDUtente = 10"))
    End Sub

    <Fact>
    Public Sub Attivita1_CalcolaLeVociDelDipendente_ESalvaIRisultati()
        CreaErogante(21)

        ' "021" is employer 21 in three digits and "00001" employee 1 in five.
        Assert.Equal(2000, Elabora(11, 1, "021", "00001", ""))

        Assert.Equal(2000D, CDec(Leggi(csLav, "SELECT RV FROM Z_TabRisultati WHERE CodErogante = 21 AND CodDipendente = 1 AND Voce = 1")))
        Assert.Equal(2100D, CDec(Leggi(csLav, "SELECT RV FROM Z_TabRisultati WHERE CodErogante = 21 AND CodDipendente = 1 AND Voce = 2")))
        ' The monitor holds one row per employer and employee, here closed with 2000 as well.
        Assert.Equal(2000, CInt(Leggi(csGen, "SELECT Stato FROM Y_Monitor WHERE IDUtente = 11 AND CodErogante = 21 AND CodDipendente = 1")))
    End Sub

    <Fact>
    Public Sub Attivita1_EroganteSconosciuto_RegistraLErrore40_ESenzaRisultati()
        ' The returned Stato is not checked; employer 98 is created nowhere, and the test looks
        ' only at the logged error and the absent results.
        Elabora(12, 1, "098", "00001", "")

        Assert.Equal(40, CInt(Leggi(csGen, "SELECT Errore FROM W_MsgElaborazione WHERE IDUtente = 12 AND Erogante = 98")))
        Assert.Equal(0, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_TabRisultati WHERE CodErogante = 98")))
    End Sub

    <Fact>
    Public Sub Attivita10_ScriveIlFileUniEMENS_ConMittenteAziendaEDenunciaIndividuale()
        ' The result for employee 1 is written directly, with no calculation run first.
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, PiCf, Stdm, s30) VALUES (31, 'DITTA UNIEMENS', '01234567890', 1, '2');
INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (31, 1, 1, 'VERDI', 'ANNA', 'VRDNNA85M41H501Z');
INSERT INTO Z_AusMeseTab (CodErogante, Desp, Dat1, Dat2) VALUES (31, 'MARZO 2024', '01/03/2024', '31/03/2024');
INSERT INTO P_TabCauPre (CodErogante, Codi, Caus, Tipo) VALUES (31, 1, 'ORDINARIO', 'ORD');
INSERT INTO Z_TabOrdEla (CodErogante, Nuri, Liv1, Liv2, Liv3, Dett, Cres) VALUES (31, 16, 0, 0, 0, 'C', 'C');
INSERT INTO Z_TabRisultati (CodErogante, CodDipendente, Voce, Tipo, [Desc], RV) VALUES (31, 1, 1, 'N', 'PAGA BASE', 2000);
INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (31, 1, 1065, 1)")
        ' The layout (M_UniEMENS) and the sender (A_GlobSetup ID 0, the user has no row) are db/'s.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "uniemens_" & Guid.NewGuid().ToString("N"), "uniemens.xml")

        ' The employee list is empty, yet employee 1 appears in the file below.
        Assert.Equal(2000, Elabora(13, 10, "031", "", "PERIODO=202403&TIPOXML=1&DESTINAZIONE=" & file))

        Dim xml As XDocument = XDocument.Load(file)
        Dim mittente As XElement = xml.Root.Element("DatiMittente")
        Assert.Equal("1", mittente.Attribute("Tipo").Value)
        Assert.Equal({"RSSMRA80A01H501U", "STUDIO PROVA", "01234567890", "7000"}, mittente.Elements().Select(Function(e) e.Value))
        Dim azienda As XElement = xml.Root.Element("Azienda")
        ' PERIODO=202403 comes out as "2024-03"; only the first three children of Azienda are
        ' compared.
        Assert.Equal({"2024-03", "01234567890", "DITTA UNIEMENS"}, azienda.Elements().Take(3).Select(Function(e) e.Value))
        Assert.Equal({"VRDNNA85M41H501Z", "VERDI", "ANNA"}, azienda.Element("DenunciaIndividuale").Elements().Select(Function(e) e.Value))
        ' The request's monitor row records the output path as its description.
        Assert.Equal(file, CStr(Leggi(csGen, "SELECT DescrizioneStato FROM Y_Monitor WHERE IDUtente = 13 AND Attivita = 10")))
    End Sub

    <Fact>
    Public Sub Attivita1_PrimoEroganteSenzaVoci_CalcolaComunqueIlSecondo()
        CreaErogante(22)
        ' Removing employer 22's items before 23 is created leaves the first employer of the list
        ' with nothing to calculate.
        Esegui(csLav, "DELETE FROM Z_SCaTe WHERE CodErogante = 22")
        CreaErogante(23)

        Assert.Equal(2000, Elabora(14, 1, "022023", "", ""))

        ' Employer 23 still gets item 2 = 2100, so the empty first employer does not stop the
        ' pass.
        Assert.Equal(2100D, CDec(Leggi(csLav, "SELECT RV FROM Z_TabRisultati WHERE CodErogante = 23 AND CodDipendente = 1 AND Voce = 2")))
    End Sub

End Class
