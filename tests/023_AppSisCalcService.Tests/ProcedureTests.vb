Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading
Imports System.Threading.Tasks
Imports AppSisCalc_Service
Imports TestSupport
Imports Xunit

' The worker's module-level connections are shared: test classes of this assembly run one after the other.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The activities that run stored procedures (db/APWCORRENTE, db/APWSTORICO, db/APWARCH1 030_procedure.sql), through
' the worker's queue (mdlMain.ProcessaDati) as AppSisCalcServiceTests runs it.
Public Class ProcedureTests

    ''' <summary>
    ''' APWSTORICO and APWARCH1 are read here to check what the procedures wrote.
    ''' </summary>
    Private Shared ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private Shared ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
    Private Shared ReadOnly csSto As String = SqlStandIn.Shared.ConnectionString("APWSTORICO")
    Private Shared ReadOnly csArch As String = SqlStandIn.Shared.ConnectionString("APWARCH1")

    ''' <summary>
    ''' Same helper as in the other classes: a fresh connection per batch, closed even when the SQL
    ''' fails.
    ''' </summary>
    Private Shared Sub Esegui(ByVal cs As String, ByVal sql As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when there is none; the COUNT(*)
    ''' queries below always give a row.
    ''' </summary>
    Private Shared Function Leggi(ByVal cs As String, ByVal sql As String) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' Queues a request on archive APWCORRENTE and runs the worker for its user: returns the request's final Stato.
    Private Shared Function Elabora(ByVal idUtente As Integer, ByVal attivita As Integer, ByVal elencoErog As String, ByVal parametri As String) As Integer
        ' A new session code per call, so the Stato read at the end is this request's.
        Dim sessione As Guid = Guid.NewGuid()
        ' The employee list is always empty here: these activities take employers from ElencoErog
        ' and options from Parametri.
        Esegui(csGen, "INSERT INTO Y_ChiamateServer (CodiceSessione, IDUtente, Archivio, Attivita, Priorita, ElencoErog, ElencoPerc, Parametri, DataInserimento, Stato) " &
               $"VALUES ('{sessione}', {idUtente}, 'APWCORRENTE', {attivita}, 0, '{elencoErog}', '', '{parametri}', GETDATE(), 0)")
        ' Same culture and module connections as AppSisCalcServiceTests.Elabora, since both
        ' classes drive the one shared module.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        GlobSVR = SqlStandIn.Shared.Server
        GlobConnStringGen = "Data Source=" & GlobSVR & ";Initial Catalog=" & sc_SisCalc.DBGen & ";User ID=" & GlobUID & ";Password=" & GlobPWD
        scLocSto = "Data Source=" & GlobSVR & ";Initial Catalog=APWSTORICO;User ID=" & GlobUID & ";Password=" & GlobPWD
        GlobGen = New SqlConnection(GlobConnStringGen)
        LocSTO = New SqlConnection(scLocSto)
        ' A job that ends with Stato 0 is picked up again without end: the wait turns that into a failure.
        Dim coda As Task(Of Boolean) = Task.Run(Function() mdlMain.ProcessaDati(idUtente))
        ' Wait(120000) gives the queue two minutes and returns False if it has not ended; AndAlso
        ' then skips Result, which would block, so a looping job fails here.
        Assert.True(coda.Wait(120000) AndAlso coda.Result)
        Return CInt(Leggi(csGen, $"SELECT Stato FROM Y_ChiamateServer WHERE CodiceSessione = '{sessione}'"))
    End Function

    ''' <summary>
    ''' Employer 41: employee 1 (Flst 1) has elaborated DP 301 = 1000 and permanent 999, employee 2
    ''' (Flst 0) permanent 500; the only item, 8701, is DP 301 × 1, and F1 and F9 start at 0.
    ''' </summary>
    <Fact>
    Public Sub Attivita4_ChiusuraMensile_PortaIValoriDiChiusuraNeiPermanenti_EPassaAlMeseSuccessivo()
        ' Employee 1 (Flst) is closed through item 8701; employee 2 is not worked on and keeps its values.
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, s30, s57) VALUES (41, 'DITTA CHIUSURA', '2', '2024');
INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (41, 1, 1, 'ROSSI', 'MARIO', 'RSSMRA80A01H501U');
INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (41, 2, 0, 'BIANCHI', 'LUCA', 'BNCLCU80A01H501U');
INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, Indd, Cmre, Pvre, Capd, Coco, Blocco) VALUES (41, 1, '2000-01-01', 'VIA ROMA 1', 'ROMA', 'RM', '00100', 'H501', 0);
INSERT INTO Z_AusMeseTab (CodErogante, Desp, Dat1, Dat2) VALUES (41, 'MARZO 2024', '01/03/2024', '31/03/2024');
INSERT INTO Z_ControlloStato (CodErogante, F1, F5, F8, F9, F10) VALUES (41, 0, 1, 1, 0, 1);
INSERT INTO Z_TabCatDes (CodErogante, IDDeco, Deco) VALUES (41, 1, 'IMPIEGATI');
INSERT INTO Z_TabCatDati (CodErogante, Qudi, Lidi, Deta, Aeta, Danz, Aanz) VALUES (41, 1, 1, 0, 99, 0, 99);
INSERT INTO Z_TabSerDati (CodErogante, IdRi, IDCo, Impo) VALUES (41, 1, 1, 0);
INSERT INTO Z_TabDate (CodErogante, Nuri, Data) VALUES (41, 1, '01/01/2024');
INSERT INTO Z_TabIRPEF (CodErogante, NuTa, Nuri, Scan, Scme, Iman, Imme, Perc) VALUES (41, 1, 1, 15000, 1250, 23, 23, 0);
INSERT INTO Z_SCaTe (CodErogante, Covo, Devo, Tipo, INPS, IRPE, TFRA, D201, D202, D203, D204, D205, D206, D207, D208, D209, D210, Qual, Inib, STCe, STBo, Totalizzatori) VALUES (41, 8701, 'CHIUSURA', 'N', '', '', '', '', '', '', '', '', '', '', '', '', '', 1, 0, 0, 0, '0000000000');
INSERT INTO Z_SCaRi (CodErogante, CoVo, NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr) VALUES (41, 8701, 1, 'RV', '8701', 'DP', '301', 'X', 'CN', '1', '');
INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (41, 1, 301, 1000);
INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (41, 1, 133, '1');
INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (41, 1, 134, '1');
INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (41, 1, 266, '01/01/2020');
INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (41, 1, 267, '01/01/2020');
INSERT INTO Z_NumDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (41, 1, 301, 999);
INSERT INTO Z_NumDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (41, 2, 301, 500)")
        ' Region 20 is an ID no other test here inserts, since the catalog is shared across
        ' classes.
        Esegui(csGen, "INSERT INTO CO_Regioni (IDReg, DERE, CORE, ALAG) VALUES (20, 'SARDEGNA', 'SA', 1.23)")

        ' No parameters are passed; the month checked below is the one in Z_AusMeseTab.
        Assert.Equal(2000, Elabora(40, 4, "041", ""))

        ' 999 is replaced by 1000, the value of item 8701: DP 301 (1000) × 1.
        Assert.Equal(1000.0, CDbl(Leggi(csLav, "SELECT ValoreDP FROM Z_NumDP_Per WHERE CodErogante = 41 AND CodDipendente = 1 AND CodDP = 301")))
        Assert.Equal(500.0, CDbl(Leggi(csLav, "SELECT ValoreDP FROM Z_NumDP_Per WHERE CodErogante = 41 AND CodDipendente = 2 AND CodDP = 301")))
        ' No rows of employer 41 are left in Z_NumDP_TMP after the pass.
        Assert.Equal(0, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_NumDP_TMP WHERE CodErogante = 41")))
        ' Dat1 moves from 01/03/2024 to 01/04/2024, the first day of the next month.
        Assert.Equal("01/04/2024", CStr(Leggi(csLav, "SELECT Dat1 FROM Z_AusMeseTab WHERE CodErogante = 41")))
        ' F1, inserted as 0, is set by the closing.
        Assert.True(CBool(Leggi(csLav, "SELECT F1 FROM Z_ControlloStato WHERE CodErogante = 41")))
        ' Employee 2 is logged with error 44 in W_MsgElaborazione for user 40.
        Assert.Equal(44, CInt(Leggi(csGen, "SELECT Errore FROM W_MsgElaborazione WHERE IDUtente = 40 AND Percipiente = 2")))
    End Sub

    <Fact>
    Public Sub Attivita6_CopiaStorico_CopiaIDatiElaboratiInAPWSTORICOColPeriodo()
        ' Elaborated data for March 2016, the month named by PERIODO=201603 below.
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags) VALUES (42, 'DITTA STORICO');
INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Cofi) VALUES (42, 1, 1, 'ROSSI', 'RSSMRA80A01H501U');
INSERT INTO Z_AusMeseTab (CodErogante, Desp, Dat1, Dat2) VALUES (42, 'MARZO 2016', '01/03/2016', '31/03/2016');
INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (42, 1, 301, 1000);
INSERT INTO Z_TabRisultati (CodErogante, CodDipendente, Voce, Tipo, [Desc], RV) VALUES (42, 1, 1, 'N', 'PAGA BASE', 2000)")

        Assert.Equal(2000, Elabora(41, 6, "042", "PERIODO=201603"))

        ' Each copied table gets the period as AnnoMese "201603" next to its own keys.
        Assert.Equal(1000.0, CDbl(Leggi(csSto, "SELECT ValoreDP FROM Z_NumDP_Ela WHERE AnnoMese = '201603' AND CodErogante = 42 AND CodDipendente = 1 AND CodDP = 301")))
        Assert.Equal(2000D, CDec(Leggi(csSto, "SELECT RV FROM Z_TabRisultati WHERE AnnoMese = '201603' AND CodErogante = 42 AND Voce = 1")))
        Assert.Equal("RSSMRA80A01H501U", CStr(Leggi(csSto, "SELECT Cofi FROM Z_AnaDP WHERE AnnoMese = '201603' AND CodErogante = 42 AND CodDipendente = 1")))
    End Sub

    <Fact>
    Public Sub Attivita8_RipristinoStorico_RiportaIlPeriodoNeiDatiElaborati()
        ' APWSTORICO holds DP 301 = 1000 and a result for 201603; APWCORRENTE starts with 301 = 5
        ' and 302 = 7 for the same employee.
        Esegui(csSto, "INSERT INTO Z_NumDP_Ela (AnnoMese, CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ('201603', 43, 1, 301, 1000);
INSERT INTO Z_TabRisultati (AnnoMese, CodErogante, CodDipendente, Voce, Tipo, [Desc], RV) VALUES ('201603', 43, 1, 1, 'N', 'PAGA BASE', 2000)")
        Esegui(csLav, "INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (43, 1, 301, 5);
INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (43, 1, 302, 7)")

        ' ARCHIVIOO names APWSTORICO and ARCHIVIOD names APWCORRENTE; the checks below show data
        ' moving from the first into the second.
        Assert.Equal(2000, Elabora(42, 8, "043", "PERIODO=201603&ARCHIVIOD=APWCORRENTE&ARCHIVIOO=APWSTORICO"))

        Assert.Equal(1000.0, CDbl(Leggi(csLav, "SELECT ValoreDP FROM Z_NumDP_Ela WHERE CodErogante = 43 AND CodDipendente = 1 AND CodDP = 301")))
        ' One row is left: 302, absent from the saved period, is gone, so the restore replaces the
        ' employer's elaborated data rather than merging it.
        Assert.Equal(1, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_NumDP_Ela WHERE CodErogante = 43")))
        ' Without COPIAELAB the restored results are cleared again (DE_RisultatiElaborazione).
        Assert.Equal(0, CInt(Leggi(csLav, "SELECT COUNT(*) FROM Z_TabRisultati WHERE CodErogante = 43")))
        ' The monitor row of employer 43 is closed with 2000.
        Assert.Equal(2000, CInt(Leggi(csGen, "SELECT Stato FROM Y_Monitor WHERE IDUtente = 42 AND CodErogante = 43")))
    End Sub

    <Fact>
    Public Sub Attivita11_SincronizzaArchiviazione_SegnaComeSincronizzatiIDocumentiInAttesa()
        ' One document with VisibilitaPortale 1 and Stato 0, one with VisibilitaPortale 0 and
        ' Stato 2.
        Esegui(csArch, "INSERT INTO D_Archiviazione (CodErogante, NomeFile, VisibilitaPortale, Stato) VALUES (44, 'cedolino.pdf', 1, 0);
INSERT INTO D_Archiviazione (CodErogante, NomeFile, VisibilitaPortale, Stato) VALUES (44, 'interno.pdf', 0, 2)")

        ' No employer list and no parameters are passed.
        Assert.Equal(2000, Elabora(43, 11, "", ""))

        ' The waiting document goes from Stato 0 to 1.
        Assert.Equal(1, CInt(Leggi(csArch, "SELECT Stato FROM D_Archiviazione WHERE CodErogante = 44 AND NomeFile = 'cedolino.pdf'")))
        ' The document already at Stato 2 is left as it is.
        Assert.Equal(2, CInt(Leggi(csArch, "SELECT Stato FROM D_Archiviazione WHERE CodErogante = 44 AND NomeFile = 'interno.pdf'")))
    End Sub

    <Fact>
    Public Sub Attivita4_ChiusuraDiDueErogantiConTreVoci_LiChiudeEntrambiNellaStessaPassata()
        ' Each employer has three closing items of one rule row each: every item is checked, and the
        ' second employer is closed in the same pass as the first.
        For Each erog In {45, 46}
            ' Each employer is built like employer 41 of the closing test above, without its items
            ' and permanent values.
            Esegui(csLav, $"INSERT INTO G_AnaErog (CodErogante, Rags, s30, s57) VALUES ({erog}, 'DITTA CHIUSURA', '2', '2024');
INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES ({erog}, 1, 1, 'ROSSI', 'MARIO', 'RSSMRA80A01H501U');
INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, Indd, Cmre, Pvre, Capd, Coco, Blocco) VALUES ({erog}, 1, '2000-01-01', 'VIA ROMA 1', 'ROMA', 'RM', '00100', 'H501', 0);
INSERT INTO Z_AusMeseTab (CodErogante, Desp, Dat1, Dat2) VALUES ({erog}, 'MARZO 2024', '01/03/2024', '31/03/2024');
INSERT INTO Z_ControlloStato (CodErogante, F1, F5, F8, F9, F10) VALUES ({erog}, 0, 1, 1, 0, 1);
INSERT INTO Z_TabCatDes (CodErogante, IDDeco, Deco) VALUES ({erog}, 1, 'IMPIEGATI');
INSERT INTO Z_TabCatDati (CodErogante, Qudi, Lidi, Deta, Aeta, Danz, Aanz) VALUES ({erog}, 1, 1, 0, 99, 0, 99);
INSERT INTO Z_TabSerDati (CodErogante, IdRi, IDCo, Impo) VALUES ({erog}, 1, 1, 0);
INSERT INTO Z_TabDate (CodErogante, Nuri, Data) VALUES ({erog}, 1, '01/01/2024');
INSERT INTO Z_TabIRPEF (CodErogante, NuTa, Nuri, Scan, Scme, Iman, Imme, Perc) VALUES ({erog}, 1, 1, 15000, 1250, 23, 23, 0);
INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 301, 1000);
INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 133, '1');
INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 134, '1');
INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 266, '01/01/2020');
INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ({erog}, 1, 267, '01/01/2020')")
            ' Items 8701, 8702 and 8703, each with one rule row computing DP 301 × 1.
            For voce As Integer = 8701 To 8703
                Esegui(csLav, $"INSERT INTO Z_SCaTe (CodErogante, Covo, Devo, Tipo, INPS, IRPE, TFRA, D201, D202, D203, D204, D205, D206, D207, D208, D209, D210, Qual, Inib, STCe, STBo, Totalizzatori) VALUES ({erog}, {voce}, 'CHIUSURA', 'N', '', '', '', '', '', '', '', '', '', '', '', '', '', 1, 0, 0, 0, '0000000000');
INSERT INTO Z_SCaRi (CodErogante, CoVo, NuRi, DePa, Dein, OpP1, OpI1, Oper, OpP2, OpI2, Istr) VALUES ({erog}, {voce}, 1, 'RV', '{voce}', 'DP', '301', 'X', 'CN', '1', '')")
            Next
        Next
        ' Region 19, an ID the other tests do not use.
        Esegui(csGen, "INSERT INTO CO_Regioni (IDReg, DERE, CORE, ALAG) VALUES (19, 'SICILIA', 'SI', 1.23)")

        ' "045046" is employers 45 and 46 in one request.
        Assert.Equal(2000, Elabora(44, 4, "045046", ""))

        ' Two monitor rows at 2000 for user 44, one for each employer's single employee.
        Assert.Equal(2, CInt(Leggi(csGen, "SELECT COUNT(*) FROM Y_Monitor WHERE IDUtente = 44 AND Stato = 2000")))
        ' The second employer's month has moved on too, so its closing was not skipped after the
        ' first.
        Assert.Equal("01/04/2024", CStr(Leggi(csLav, "SELECT Dat1 FROM Z_AusMeseTab WHERE CodErogante = 46")))
    End Sub

    ''' <summary>
    ''' Employer 47 is created nowhere in these tests, so the 2000 does not depend on employer data.
    ''' </summary>
    <Fact>
    Public Sub Attivita2_StampaLULSenzaLavoroNelServizio_ChiudeLaRichiesta()
        ' Activities 2, 3 and 5 have no job here: the request is closed, not queued again.
        Assert.Equal(2000, Elabora(45, 2, "047", ""))
    End Sub

End Class
