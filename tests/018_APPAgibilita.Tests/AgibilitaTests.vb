Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports Xunit

' Tipologia 1: frmMain writes the agibilità request of a production and validates it (Modelli\AgibilitaRequest.xsd).
Public Class AgibilitaTests

    <Fact>
    Public Sub Tipologia1_EsportaLAgibilitaDiDueLavoratoriValidata()
        ' Seeds municipality Z901 so that ImpostaComune("Z901") in Esporta finds it. The exported
        ' CodiceComune checked below comes from this row.
        Esegui(CsGen, "INSERT INTO CO_Anagrafica (Codice, Comune, Provincia, CAP) VALUES ('Z901', 'BORGO PROVA', 'RM', '00199')")
        ' Erogante 181 and production 7 give the file prefix AGIB1810007: 181 followed by 7 padded
        ' to four digits. The branch's Main value is the Matricola expected below. CodCat 32
        ' becomes the three-digit CodiceQualifica "032".
        Esegui(CsLav, "INSERT INTO G_AnaErog (CodErogante, PiCf, Rags) VALUES (181, '01234567890', 'TEATRO PROVA SRL')",
               "INSERT INTO Z_TabFiliali (CodErogante, Codice, Main) VALUES (181, 1, '1234567890AB')",
               "INSERT INTO P_TabCollocTesta (CodErogante, CodProduzione, Produzione, Inps) VALUES (181, 7, 'AMLETO', '1234567890AB - 00001')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Nomd, Cofi) VALUES (181, 1, 'ROSSI', 'MARIO', 'RSSMRA80A01H501U')",
               "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Cogd, Nomd, Cofi) VALUES (181, 2, 'BIANCHI', 'ANNA', 'BNCNNA85B41H501X')",
               "INSERT INTO P_TabCollocamento (CodErogante, CodProduzione, Utente, Matr, CodDipendente, Inizio, Fine, CodCat, Importo) VALUES (181, 7, 1801, 1, 1, '2026-03-01', '2026-03-05', 32, 85.5)",
               "INSERT INTO P_TabCollocamento (CodErogante, CodProduzione, Utente, Matr, CodDipendente, Inizio, Fine, CodCat, Importo) VALUES (181, 7, 1801, 2, 2, '2026-03-01', '2026-03-05', 5, 90)")
        CreaUtente(1801)
        Dim cartella As String = NuovaCartella()

        ' The arguments are tipologia 1, ALAPAGPLUS, erogante 181, production 7, user 1801, the
        ' output folder and 1.0. The second argument names the shared method that drives the
        ' opened form.
        Dim uscita As String = Lancia("1,ALAPAGPLUS,181,7,1801," & cartella & ",1.0", "AgibilitaTests.Esporta")

        Assert.Contains("File validati", uscita)
        Dim doc As New XmlDocument()
        ' Single also asserts that exactly one export file was written.
        doc.Load(Directory.GetFiles(cartella, "AGIB1810007_*.xml").Single())
        doc.Schemas.Add("", Path.Combine(CartellaProgramma(), "Modelli", "AgibilitaRequest.xsd"))
        ' With no handler, Validate throws on the first schema error, which fails the test.
        doc.Validate(Nothing)
        Assert.Equal("1234567890AB", doc.SelectSingleNode("//Agibilita/Matricola").InnerText)
        Assert.Equal("Z901", doc.SelectSingleNode("//Agibilita/CodiceComune").InnerText)
        Assert.Equal("2026-03-01", doc.SelectSingleNode("//Occupazione/Periodi/Periodo/DataDal").InnerText)
        ' The workers appear in Matr order, 1 then 2.
        Assert.Equal({"RSSMRA80A01H501U", "BNCNNA85B41H501X"}, From n As XmlNode In doc.SelectNodes("//Lavoratore/CodiceFiscale") Select n.InnerText)
        Assert.Equal("032", doc.SelectSingleNode("//Lavoratore/CodiceQualifica").InnerText)
    End Sub

    ' The user fills the place of the agibilità and presses Esporta.
    Public Shared Sub Esporta(ByVal f As Form)
        f.Trova(Of FeniceUC.ucListaComuni)("ListaComuni").ImpostaComune("Z901")
        f.Trova(Of TextBox)("txtIndirizzo").Text = "VIA DEL TEATRO 1"
        ' Pressing cmd_1 starts the export only after the place fields above are filled.
        Premi(f.Trova(Of Control)("cmd_1"))
    End Sub

End Class
