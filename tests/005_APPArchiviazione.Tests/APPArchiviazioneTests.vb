Imports System.Data.SqlClient
Imports System.IO
Imports APPArchiviazione
Imports PdfSharpCore.Pdf
Imports PdfSharpCore.Pdf.IO
Imports TestSupport
Imports Xunit

' 005's public calls through the SQL Server stand-in (db/APWARCH1 D_Archiviazione, db/APWGEN A_TBConf).
' Paths are written with backslashes by the library: the run needs MONO_IOMAP=all, as .ci/run sets.
Public Class APPArchiviazioneTests

    Private Shared Function NuovaCartella() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "arch005-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    Private Shared Function Leggi(ByVal cs As String, ByVal sql As String) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' A stand-in of its own whose A_TBConf ArchPath names a new share folder.
    Private Shared Function ConArchPath(ByRef condivisione As String) As SqlStandIn
        Dim sql As SqlStandIn = SqlStandIn.Start()
        condivisione = NuovaCartella()
        Using cn As New SqlConnection(sql.ConnectionString("APWGEN"))
            cn.Open()
            Using cmd As New SqlCommand("INSERT INTO A_TBConf (Chiave, Valore, IDUtente) VALUES ('ArchPath', @v, 0)", cn)
                cmd.Parameters.AddWithValue("@v", condivisione)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return sql
    End Function

    ' Runs the calls, closing the message boxes that the library shows (they would wait for a user); gives their count.
    Private Shared Function Messaggi(ByVal chiamate As Action) As Integer
        Dim n As Integer = 0
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.GetType().Name.Contains("MessageBox") Then n += 1 : f.Close()
                                   Next
                               End Sub
            t.Start()
            chiamate()
        End Using
        Return n
    End Function

    Private Shared Sub CreaPdf(ByVal nome As String)
        Dim doc As New PdfDocument()
        doc.AddPage()
        doc.Save(nome)
    End Sub

    ' Without ArchPath the document goes into the Filearch column and comes back with the same bytes.
    <Fact>
    Public Sub SalvaDocumento_PoiEstraiFile_RestituisceGliStessiByte()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWARCH1")
        Dim cartella As String = NuovaCartella()
        Dim origine As String = Path.Combine(cartella, "cedolino.pdf")
        Dim dati As Byte() = {37, 80, 68, 70, 0, 1, 2, 255}
        File.WriteAllBytes(origine, dati)

        clsArchiviazione.APPSalvaDocumento(cs, "ST1", origine, 5, 9, "03", "2024", "CE", True, "01234567890", False, "ROSSI SRL", "VERDI", "LUCA", "VRDLCU80A01H501U", "mario")

        Dim id As Object = Leggi(cs, "SELECT MAX(ID) FROM D_Archiviazione WHERE CodErogante = 5 AND CodDipendente = 9")
        Dim uscita As String = Path.Combine(cartella, "uscita")
        Dim nome As String = clsArchiviazione.APPEstraiFile(cs, CStr(id), uscita, 2)

        Assert.Equal("VRDLCU80A01H501U.pdf", nome)
        Assert.Equal(dati, File.ReadAllBytes(Path.Combine(uscita, nome)))
    End Sub

    ' The extract calls give their connection back, also when no row matches: with a pool of one connection
    ' (one pool each), a second call still gets it.
    <Fact>
    Public Sub EstraiFile_SenzaRiga_RilasciaLaConnessione()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWARCH1") & "Connect Timeout=5;Max Pool Size=1;Application Name="
        Dim csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN") & "Connect Timeout=5;Max Pool Size=1;"
        Dim uscita As String = NuovaCartella()
        Leggi(SqlStandIn.Shared.ConnectionString("APWARCH1"), "SELECT 1")
        Leggi(SqlStandIn.Shared.ConnectionString("APWGEN"), "SELECT 1")
        For i As Integer = 1 To 2
            Assert.Equal("", clsArchiviazione.APPEstraiFile(cs & "Estrai", "999999", uscita))
            Assert.Equal("", clsArchiviazione.APPEstraiFileVela(cs & "Vela", "999999", uscita))
            Assert.Equal("x.pdf", clsArchiviazione.APPEstraiFileMonitor(csGen, "nessuna", "x.pdf"))
        Next
    End Sub

    ' APPDeleteFile removes the rows of that employee, period and type only.
    <Fact>
    Public Sub DeleteFile_CancellaSoloIlDocumentoIndicato()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWARCH1")
        Dim cartella As String = NuovaCartella()
        Dim origine As String = Path.Combine(cartella, "cu.pdf")
        File.WriteAllBytes(origine, {1, 2, 3})
        clsArchiviazione.APPSalvaDocumento(cs, "ST2", origine, 6, 1, "12", "2023", "CUD", True)
        clsArchiviazione.APPSalvaDocumento(cs, "ST2", origine, 6, 1, "12", "2023", "CE", True)

        clsArchiviazione.APPDeleteFile(cs, "ST2", 6, 1, "202312", "CUD", True)

        Assert.Equal(0, CInt(Leggi(cs, "SELECT COUNT(*) FROM D_Archiviazione WHERE CodErogante = 6 AND TipoDoc = 'CUD'")))
        Assert.Equal(1, CInt(Leggi(cs, "SELECT COUNT(*) FROM D_Archiviazione WHERE CodErogante = 6 AND TipoDoc = 'CE'")))
    End Sub

    ' With ArchPath the file is kept on the share as ArchPath\PiCf\Cofi\AnnoMese\<GuidFile>; APPEstraiFileVela
    ' names two CU documents of one tax code and year alike and merges the second into the first.
    <Fact>
    Public Sub ConArchPath_IlFileStaSullaCondivisione_EVelaUnisceLeCU()
        Dim condivisione As String = Nothing
        Using sql As SqlStandIn = ConArchPath(condivisione)
            Dim cs As String = sql.ConnectionString("APWARCH1")
            Dim cartella As String = NuovaCartella()
            Dim origine As String = Path.Combine(cartella, "cu.pdf")
            CreaPdf(origine)
            clsArchiviazione.APPSalvaDocumento(cs, "ST3", origine, 7, 1, "12", "2023", "CUD", True, "01234567890", False, "", "", "", "BNCMRA70A01H501X")
            clsArchiviazione.APPSalvaDocumento(cs, "ST3", origine, 7, 1, "12", "2023", "CUD", True, "01234567890", False, "", "", "", "BNCMRA70A01H501X")

            Assert.Equal(2, Directory.GetFiles(Path.Combine(condivisione, "01234567890", "BNCMRA70A01H501X", "202312")).Length)
            Assert.Equal(DBNull.Value, Leggi(cs, "SELECT MAX(Filearch) FROM D_Archiviazione"))

            Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ZalberixPagPLUS"))
            Dim uscita As String = NuovaCartella()
            Dim nome As String = ""
            For Each id As Integer In {1, 2}
                nome = clsArchiviazione.APPEstraiFileVela(cs, CStr(id), uscita)
            Next

            Assert.Equal("CU_BNCMRA70A01H501X_2023.pdf", nome)
            Assert.Equal(2, PdfReader.Open(Path.Combine(uscita, nome), PdfDocumentOpenMode.Import).PageCount)
        End Using
    End Sub

    ' With ArchPath, a document whose copy to the share fails (here the file is still held by its writer) is told to
    ' the user and leaves no row that points to no file.
    <Fact>
    Public Sub ConArchPath_CopiaNonRiuscita_AvvisaENonScriveLaRiga()
        Dim condivisione As String = Nothing
        Using sql As SqlStandIn = ConArchPath(condivisione)
            Dim cs As String = sql.ConnectionString("APWARCH1")
            Dim origine As String = Path.Combine(NuovaCartella(), "cedolino.pdf")
            File.WriteAllBytes(origine, {1, 2, 3})
            Using f As New FileStream(origine, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                Assert.Equal(1, Messaggi(Sub() clsArchiviazione.APPSalvaDocumento(cs, "ST4", origine, 8, 1, "03", "2024", "CE", True, "01234567890", False, "", "", "", "BNCMRA70A01H501X")))
            End Using
            Assert.Equal(0, CInt(Leggi(cs, "SELECT COUNT(*) FROM D_Archiviazione")))
        End Using
    End Sub

    ' With ArchPath, a modified document whose copy to the share fails (the archived file is held open) is told to
    ' the user and its row stays as it was.
    <Fact>
    Public Sub ConArchPath_ModificatoNonCopiato_AvvisaELasciaLaRiga()
        Dim condivisione As String = Nothing
        Using sql As SqlStandIn = ConArchPath(condivisione)
            Dim cs As String = sql.ConnectionString("APWARCH1")
            Dim origine As String = Path.Combine(NuovaCartella(), "cedolino.pdf")
            File.WriteAllBytes(origine, {1, 2, 3})
            clsArchiviazione.APPSalvaDocumento(cs, "ST5", origine, 9, 1, "03", "2024", "CE", True, "01234567890", False, "", "", "", "BNCMRA70A01H501X", "mario")
            Dim archiviato As String = Directory.GetFiles(Path.Combine(condivisione, "01234567890", "BNCMRA70A01H501X", "202403")).Single()
            File.WriteAllBytes(origine, {4, 5, 6})
            Using f As New FileStream(archiviato, FileMode.Open, FileAccess.Read, FileShare.None)
                Assert.Equal(1, Messaggi(Sub() clsArchiviazione.APPSalvaFileModificato(cs, 1, origine, "luca")))
            End Using
            Assert.Equal("mario", Leggi(cs, "SELECT Utente FROM D_Archiviazione WHERE ID = 1"))
        End Using
    End Sub

    ' With ArchPath, a folder that can't be made on the share (a file stands where the employer's folder goes) is
    ' told to the user, both for a new document and for a modified one.
    <Fact>
    Public Sub ConArchPath_CartellaNonCreata_Avvisa()
        Dim condivisione As String = Nothing
        Using sql As SqlStandIn = ConArchPath(condivisione)
            Dim cs As String = sql.ConnectionString("APWARCH1")
            Dim origine As String = Path.Combine(NuovaCartella(), "cedolino.pdf")
            File.WriteAllBytes(origine, {1, 2, 3})
            clsArchiviazione.APPSalvaDocumento(cs, "ST6", origine, 10, 1, "03", "2024", "CE", True, "01234567890", False, "", "", "", "BNCMRA70A01H501X", "mario")
            Directory.Delete(Path.Combine(condivisione, "01234567890"), True)
            File.WriteAllText(Path.Combine(condivisione, "01234567890"), "")

            Assert.Equal(1, Messaggi(Sub() clsArchiviazione.APPSalvaDocumento(cs, "ST6", origine, 10, 2, "03", "2024", "CE", True, "01234567890", False, "", "", "", "BNCMRA70A01H501X")))
            Assert.Equal(1, Messaggi(Sub() clsArchiviazione.APPSalvaFileModificato(cs, 1, origine, "luca")))
            Assert.Equal(1, CInt(Leggi(cs, "SELECT COUNT(*) FROM D_Archiviazione")))
            Assert.Equal("mario", Leggi(cs, "SELECT Utente FROM D_Archiviazione WHERE ID = 1"))
        End Using
    End Sub

    ' An export (CreaXML, then CreaXMLLUL for the document) leaves the whole XML file on disk.
    <Fact>
    Public Sub CreaXMLLUL_IlFileEsportatoECompleto()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand("INSERT INTO G_AnaErog (CodErogante, Rags, PiCf) VALUES (905, 'ROSSI SRL', '01234567890'); " &
                                        "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Nomd, Cofi) VALUES (905, 1, 'VERDI', 'LUCA', 'VRDLCU80A01H501U')", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim nome As String = Path.Combine(NuovaCartella(), "LUL_905_1")
        Dim x As New clsArchiviazioneZalberixData

        x.CreaXML(nome & ".xml")
        x.CreaXMLLUL(cs, 905, 1, "03", "2024", "LUL", 1, nome)

        Dim doc As XDocument = XDocument.Load(nome & ".xml")
        Assert.Equal("VRDLCU80A01H501U", doc.Root.Element("EsportazioneZalberixPag").Element("CFPerc").Value)
        Assert.Equal("LUL_905_1.pdf", doc.Root.Element("EsportazioneZalberixPag").Element("NomeFile").Value)
    End Sub

    ' CreaXMLLUL gives its connection back: with a pool of one connection, the next open still gets it.
    <Fact>
    Public Sub CreaXMLLUL_RilasciaLaConnessione()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE") & "Connect Timeout=5;Max Pool Size=1;Application Name=LUL"
        Dim x As New clsArchiviazioneZalberixData
        x.CreaXML(Path.Combine(NuovaCartella(), "LUL_906_1.xml"))
        x.CreaXMLLUL(cs, 906, 1, "03", "2024", "LUL", 1, "LUL_906_1")

        Assert.Equal(1, CInt(Leggi(cs, "SELECT 1")))
    End Sub

    ' InviaMail sends through the SMTP server given, with the attachment; the SMTP sink of stubs/Web keeps it.
    <Fact>
    Public Sub InviaMail_ConsegnaAlServerSmtp()
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim porta As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Dim vecchia As String = Environment.CurrentDirectory
        Dim cartella As String = NuovaCartella()
        Environment.CurrentDirectory = cartella
        Try
            Using smtp As New Stubs.Web.SmtpService()
                smtp.Start(porta)
                Dim allegato As String = Path.Combine(cartella, "cedolino.txt")
                File.WriteAllText(allegato, "cedolino marzo")
                Dim m As New clsInviaMail With {.Smtp = "127.0.0.1", .NumPortaSMTP = CStr(porta), .MailMittente = "ufficio@studio.it",
                    .MailDestinatario = "a@ditta.it;b@ditta.it", .MailDestinatarioCC = "c@ditta.it", .OggettoMail = "Cedolino",
                    .TestoMail = "In allegato il cedolino", .NomeAllegato = allegato, .UserSMTPMittente = "", .PasswordMittente = ""}
                m.InviaMail()
            End Using
            Dim eml As String = File.ReadAllText(Path.Combine(cartella, "smtp", "1.eml"))
            Assert.Contains("Subject: Cedolino", eml)
            Assert.Contains("b@ditta.it", eml)
            Assert.Contains("cedolino.txt", eml)
        Finally
            Environment.CurrentDirectory = vecchia
        End Try
    End Sub

    ' A recipient list ending in ';' (as users type it) is sent all the same, and the attachment is free
    ' again once the mail has gone.
    <Fact>
    Public Sub InviaMail_ElencoChiusoDaPuntoEVirgola_InviaERilasciaLAllegato()
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim porta As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Dim vecchia As String = Environment.CurrentDirectory
        Dim cartella As String = NuovaCartella()
        Environment.CurrentDirectory = cartella
        Try
            Dim allegato As String = Path.Combine(cartella, "cedolino.txt")
            File.WriteAllText(allegato, "cedolino marzo")
            Using smtp As New Stubs.Web.SmtpService()
                smtp.Start(porta)
                Dim m As New clsInviaMail With {.Smtp = "127.0.0.1", .NumPortaSMTP = CStr(porta), .MailMittente = "ufficio@studio.it",
                    .MailDestinatario = "a@ditta.it;", .MailDestinatarioCC = "c@ditta.it;", .OggettoMail = "Cedolino",
                    .TestoMail = "In allegato il cedolino", .NomeAllegato = allegato, .UserSMTPMittente = "", .PasswordMittente = ""}
                m.InviaMail()
            End Using
            Assert.Contains("a@ditta.it", File.ReadAllText(Path.Combine(cartella, "smtp", "1.eml")))
            File.WriteAllText(allegato, "cedolino aprile")
        Finally
            Environment.CurrentDirectory = vecchia
        End Try
    End Sub

End Class
