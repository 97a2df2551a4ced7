Imports System.IO
Imports System.Xml
Imports Xunit

' frmMainXML writes, for the employees chosen in cnt_Selezione: Tipologia 2 the INPS "ticket licenziamento" file
' from their processed values (DP 2900 amount, DP 268 leaving date); Tipologia 4 the TPL Salute file from their
' registry, processed values and current address.
Public Class XMLTests

    ''' <summary>
    ''' The employer has two employees, but only the one chosen by the scene is expected in the
    ''' file.
    ''' </summary>
    <Fact>
    Public Sub Tipologia2_EsportaIlTicketDelDipendenteScelto()
        ' Only employee 7 has processed values. Employee 8 is in the list but is never selected.
        Esegui(CsLav, "INSERT INTO G_AnaErog (CodErogante, Debr, Rags) VALUES (182, 'DITTA TICKET', 'DITTA TICKET SRL')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (182, 7, 1, 'VERDI', 'LUCA', 'VRDLCU70C03H501Z')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (182, 8, 1, 'NERI', 'ADA', 'NREDAA75D44H501K')",
               "INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (182, 7, 2900, 1500.5)",
               "INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (182, 7, 268, '2026-03-31')")
        CreaUtente(1802)
        Dim cartella As String = NuovaCartella()

        Dim uscita As String = Lancia("2,ALAPAGPLUS,182,0,1802," & cartella & ",1.0", "XMLTests.EsportaTicket")

        Assert.Contains("Esportazione eseguita", uscita)
        Dim doc As New XmlDocument()
        ' The file name is TICKETLICENZIAMENTO_ followed by the employer code. Single fails on
        ' zero or several matches, and the fresh folder makes this run's file the only one.
        doc.Load(Directory.GetFiles(cartella, "TICKETLICENZIAMENTO_182_*.xml").Single())
        Dim lavoratori As XmlNodeList = doc.SelectNodes("/Lavoratori/Lavoratore")
        Assert.Equal(1, lavoratori.Count)
        Assert.Equal("VRDLCU70C03H501Z", lavoratori(0)("CodiceFiscale").InnerText)
        ' Replacing the comma makes the check work with either decimal separator. 1500.5 is the DP
        ' 2900 value inserted above.
        Assert.Equal("1500.5", lavoratori(0)("ImportoTicket").InnerText.Replace(",", "."))
        Assert.Equal("2026-03-31", lavoratori(0)("DataCessazione").InnerText)
    End Sub

    <Fact>
    Public Sub Tipologia4_EsportaIlFlussoTPLSaluteDelDipendenteScelto()
        ' The test expects MatricolaINPS to be the first ten characters of G_AnaErog.Main and the
        ' e-mail to come out in lower case. With 60 in DP 407 it expects PT and P03 as the
        ' contract type and part-time percentage.
        Esegui(CsLav, "INSERT INTO G_AnaErog (CodErogante, Debr, Rags, Main) VALUES (184, 'DITTA TPL', 'DITTA TPL SRL', '9876543210XY')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi, Cmna, s01) VALUES (184, 7, 1, 'GIALLI', 'LUCA', 'GLLLCU70C03H501Z', 'ROMA', 'Luca@Prova.IT')",
               "INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (184, 7, 266, '1970-03-03')",
               "INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (184, 7, 407, 60)",
               "INSERT INTO Z_AusMeseTab (CodErogante, Desp, Dat3) VALUES (184, 'MARZO 2026', '01/03/2026')",
               "INSERT INTO Z_AnaIndirizzi (CodErogante, CodDipendente, DataInizio, Indd, Cmre, Capd) VALUES (184, 7, '2000-01-01', 'VIA ROMA 1', 'ROMA', '00100')")
        CreaUtente(1804)
        Dim cartella As String = NuovaCartella()

        Dim uscita As String = Lancia("4,ALAPAGPLUS,184,0,1804," & cartella & ",1.0", "XMLTests.EsportaTPL")

        Assert.Contains("Esportazione eseguita", uscita)
        Dim doc As New XmlDocument()
        doc.Load(Directory.GetFiles(cartella, "TPLSalute_184_*.xml").Single())
        Dim dipendente As XmlNode = doc.SelectSingleNode("/ImportAzienda/Dipendente")
        ' '9876543210XY' in G_AnaErog.Main gives '9876543210'.
        Assert.Equal("9876543210", dipendente("MatricolaINPS").InnerText)
        Assert.Equal("1970-03-03", dipendente("DataNascita").InnerText)
        Assert.Equal("VIA ROMA 1", dipendente("ResidenzaIndirizzo").InnerText)
        Assert.Equal("PT", dipendente("TipologiaContratto").InnerText)
        Assert.Equal("P03", dipendente("PercentualeParttime").InnerText)
        Assert.Equal("luca@prova.it", dipendente("Email").InnerText)
    End Sub

    ' The employee's INPS branch (DP 1026) is not among the employer's branches: the INPS number is the employer's.
    <Fact>
    Public Sub Tipologia4_FilialeNonTrovata_MatricolaDellErogante()
        ' Z_TabFiliali has branch 1 with its own Main, while the employee's DP 1026 holds 2. So no
        ' branch matches, and the test expects the employer's Main cut to '9876543210' rather than
        ' '1111111111'.
        Esegui(CsLav, "INSERT INTO G_AnaErog (CodErogante, Debr, Rags, Main) VALUES (188, 'DITTA FILIALI', 'DITTA FILIALI SRL', '9876543210XY')",
               "INSERT INTO Z_TabFiliali (CodErogante, Codice, Main) VALUES (188, 1, '1111111111AB')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (188, 7, 1, 'GIALLI', 'LUCA', 'GLLLCU70C03H501Z')",
               "INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (188, 7, 266, '1970-03-03')",
               "INSERT INTO Z_NumDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (188, 7, 1026, 2)")
        CreaUtente(1808)
        Dim cartella As String = NuovaCartella()

        ' Only the written file is checked, so the output is not kept.
        Lancia("4,ALAPAGPLUS,188,0,1808," & cartella & ",1.0", "XMLTests.EsportaFiliali")

        Dim doc As New XmlDocument()
        doc.Load(Directory.GetFiles(cartella, "TPLSalute_188_*.xml").Single())
        Assert.Equal("9876543210", doc.SelectSingleNode("/ImportAzienda/Dipendente/MatricolaINPS").InnerText)
    End Sub

    ''' <summary>
    ''' Given si, Lancia answers Si to the message that holds "aprire la cartella". It also puts a
    ''' script called xdg-open first on PATH, which echoes its argument. The output then shows which
    ''' folder the program asked to open.
    ''' </summary>
    <Fact>
    Public Sub Tipologia2_SiApreLaCartellaDelFile()
        Esegui(CsLav, "INSERT INTO G_AnaErog (CodErogante, Debr, Rags) VALUES (185, 'DITTA CARTELLA', 'DITTA CARTELLA SRL')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (185, 7, 1, 'VERDI', 'LUCA', 'VRDLCU70C03H501Z')")
        CreaUtente(1805)
        Dim cartella As String = NuovaCartella()

        Dim uscita As String = Lancia("2,ALAPAGPLUS,185,0,1805," & cartella & ",1.0", "XMLTests.EsportaCartella", "aprire la cartella")

        Assert.Contains("XDG-OPEN: " & cartella, uscita)
    End Sub

    ''' <summary>
    ''' Three employees are listed. The scene clicks the second and third with X mouse events and
    ''' then exports.
    ''' </summary>
    <Fact>
    Public Sub Tipologia2_EsportaSoloIDipendentiCliccati()
        Esegui(CsLav, "INSERT INTO G_AnaErog (CodErogante, Debr, Rags) VALUES (186, 'DITTA SCELTA', 'DITTA SCELTA SRL')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (186, 1, 1, 'BARBIERI', 'ANNA', 'BRBNNA80A41H501X')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (186, 2, 1, 'CANOVA', 'BRUNO', 'CNVBRN81B02H501Y')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (186, 3, 1, 'DONA', 'CARLA', 'DNOCRL82C43H501Z')")
        CreaUtente(1806)
        Dim cartella As String = NuovaCartella()

        Lancia("2,ALAPAGPLUS,186,0,1806," & cartella & ",1.0", "XMLTests.CliccaCanovaEDona")

        Dim doc As New XmlDocument()
        ' The first export, made before any payee was clicked, is expected to hold no Lavoratore.
        ' The second export, in the base folder, holds the clicked ones.
        doc.Load(Directory.GetFiles(Path.Combine(cartella, "Nessuno"), "TICKETLICENZIAMENTO_186_*.xml").Single())
        Assert.Empty(doc.SelectNodes("//Lavoratore"))
        doc.Load(Directory.GetFiles(cartella, "TICKETLICENZIAMENTO_186_*.xml").Single())
        ' Assert.Equal on two sequences compares them item by item, so order counts as well as
        ' content.
        Assert.Equal({"CNVBRN81B02H501Y", "DNOCRL82C43H501Z"}, From n As XmlNode In doc.SelectNodes("//Lavoratore/CodiceFiscale") Select n.InnerText)
    End Sub

    <Fact>
    Public Sub Tipologia4_EsportaSoloIlDipendenteCliccato()
        Esegui(CsLav, "INSERT INTO G_AnaErog (CodErogante, Debr, Rags, Main) VALUES (187, 'DITTA TOSI', 'DITTA TOSI SRL', '9876543210XY')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (187, 1, 1, 'RIZZO', 'DARIO', 'RZZDRA70A01H501A')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (187, 2, 1, 'TOSI', 'ELENA', 'TSOLNE75B42H501B')",
               "INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (187, 1, 266, '1970-01-01')",
               "INSERT INTO Z_TestiDP_Ela (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES (187, 2, 266, '1975-02-02')")
        CreaUtente(1807)
        Dim cartella As String = NuovaCartella()

        Lancia("4,ALAPAGPLUS,187,0,1807," & cartella & ",1.0", "XMLTests.CliccaTosi")

        Dim doc As New XmlDocument()
        ' As with the ticket file, the Nessuno export made with no payee clicked has no
        ' Dipendente, and the later file holds only the clicked employee.
        doc.Load(Directory.GetFiles(Path.Combine(cartella, "Nessuno"), "TPLSalute_187_*.xml").Single())
        Assert.Empty(doc.SelectNodes("//Dipendente"))
        doc.Load(Directory.GetFiles(cartella, "TPLSalute_187_*.xml").Single())
        Assert.Equal({"TSOLNE75B42H501B"}, From n As XmlNode In doc.SelectNodes("//Dipendente/CodiceFiscale") Select n.InnerText)
    End Sub

    ' With the mouse: the employer, Esporta (no payee clicked), then payees other than the list's first (the next with Ctrl held), Esporta.
    Public Shared Sub CliccaCanovaEDona(ByVal f As Form)
        ' The employer code and the surnames are matched as substrings of the list items' text.
        Clicca(f, "186", "CANOVA", "DONA")
    End Sub

    Public Shared Sub CliccaTosi(ByVal f As Form)
        Clicca(f, "187", "TOSI")
    End Sub

    ''' <summary>
    ''' This Sub has the same name as the module's Clicca, so the X-event clicks inside it are
    ''' called as Programma.Clicca.
    ''' </summary>
    Private Shared Sub Clicca(ByVal f As Form, ByVal erogante As String, ByVal ParamArray dipendenti() As String)
        Dim eroganti As ListBox = f.Trova(Of ListBox)("List1"), percipienti As ListBox = f.Trova(Of ListBox)("List2")
        ' The employer is chosen with an X click, not SetSelected, so the program receives it as a
        ' user's mouse selection.
        Programma.Clicca(eroganti, Indice(eroganti, erogante))
        ' Esporta once with no payee clicked yet, into the folder's Nessuno
        f.Trova(Of TextBox)("txtPercorso").Text = Directory.CreateDirectory(Path.Combine(CStr(Globale("PercorsoEsportazione")), "Nessuno")).FullName
        Premi(f.Trova(Of Control)("cmd_1"))
        For i As Integer = 0 To dipendenti.Length - 1
            ' The first payee is clicked plainly and each later one with Ctrl held, as a user adds
            ' to a selection.
            Programma.Clicca(percipienti, Indice(percipienti, dipendenti(i)), i > 0)
        Next
        ' Switching back to the base folder keeps the second file apart from the Nessuno one, so
        ' each Single lookup finds exactly one file.
        f.Trova(Of TextBox)("txtPercorso").Text = CStr(Globale("PercorsoEsportazione"))
        Premi(f.Trova(Of Control)("cmd_1"))
    End Sub

    ' The user picks the employer and one of its employees, the folder, and presses Esporta (ticket is preset).
    Public Shared Sub EsportaTicket(ByVal f As Form)
        Esporta(f, "182", "VERDI")
    End Sub

    Public Shared Sub EsportaCartella(ByVal f As Form)
        Esporta(f, "185", "VERDI")
    End Sub

    Public Shared Sub EsportaTPL(ByVal f As Form)
        Esporta(f, "184", "GIALLI")
    End Sub

    Public Shared Sub EsportaFiliali(ByVal f As Form)
        Esporta(f, "188", "GIALLI")
    End Sub

    Private Shared Sub Esporta(ByVal f As Form, ByVal erogante As String, ByVal dipendente As String)
        Dim eroganti As ListBox = f.Trova(Of ListBox)("List1")
        Dim percipienti As ListBox = f.Trova(Of ListBox)("List2")
        ' SetSelected changes the selection directly, with no mouse events. Here the employer is
        ' selected before its employee is looked up in List2.
        eroganti.SetSelected(Indice(eroganti, erogante), True)
        percipienti.SetSelected(Indice(percipienti, dipendente), True)
        f.Trova(Of TextBox)("txtPercorso").Text = CStr(Globale("PercorsoEsportazione"))
        ' Premi raises MouseUp on cmd_1, the export button.
        Premi(f.Trova(Of Control)("cmd_1"))
    End Sub

    ''' <summary>
    ''' The index of the first item whose display text contains testo is returned, or -1 when none
    ''' does. If several items match, the earliest wins.
    ''' </summary>
    Private Shared Function Indice(ByVal lista As ListBox, ByVal testo As String) As Integer
        Return (From i As Object In lista.Items Select lista.GetItemText(i)).ToList().FindIndex(Function(t) t.Contains(testo))
    End Function

End Class
