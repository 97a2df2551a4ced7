Imports System.IO
Imports System.Reflection
Imports System.Xml
Imports TransformaFile
Imports Xunit

' The three runs of frm_AggiornaXML (/b, /u, /d) as the Bonifica/Unisci/Importa button starts them, on made-up
' UniEMENS files. The chosen files' paths have forward slashes, as the program's file dialog gives them here; the
' program adds its own with backslashes (MONO_IOMAP=all).
Public Class AggiornaXMLTests

    ''' <summary>
    ''' Each test gets its own empty folder under the temp path with a random name, so the
    ''' Modificati folder and the log of one run never hold another test's files.
    ''' </summary>
    Private Shared Function Cartella() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' Joins with "/" because the file dialog gives chosen paths that way. The document has one
    ''' Mittente carrying the given CFPersonaMittente, followed by the given Azienda fragments, and
    ''' the returned path is what goes into listaFile.
    ''' </summary>
    Private Shared Function Scrivi(ByVal dir As String, ByVal nome As String, ByVal mittente As String, ByVal aziende As String) As String
        Dim p As String = dir & "/" & nome
        File.WriteAllText(p, "<DenunceMensili><Mittente><CFPersonaMittente>" & mittente & "</CFPersonaMittente></Mittente>" & aziende & "</DenunceMensili>")
        Return p
    End Function

    ''' <summary>
    ''' An empty denunce string gives an Azienda with an empty PosContributiva, which is enough for
    ''' the merge test, where only AnnoMeseDenuncia is read back.
    ''' </summary>
    Private Shared Function Azienda(ByVal annoMese As String, ByVal denunce As String) As String
        Return "<Azienda><AnnoMeseDenuncia>" & annoMese & "</AnnoMeseDenuncia><PosContributiva>" & denunce & "</PosContributiva></Azienda>"
    End Function

    ' Sets what the window holds after the user chose the files, and presses its first button; the result
    ' window that follows is closed as the user would.
    Private Shared Sub Esegui(ByVal tipo As String, ByVal dir As String, ByVal files() As String, Optional ByVal principale As String = "")
        Using f As New frm_AggiornaXML()
            ' Writes a private instance field of the form through reflection. All four fields are
            ' set before the button is pressed, so they are in place when its handler reads them.
            Dim campo = Sub(nome As String, valore As Object) GetType(frm_AggiornaXML).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, valore)
            campo("TipoChiamata", tipo)
            campo("listaFile", files)
            campo("FilePrincipale", principale)
            ' The log goes inside Modificati, where the Bonifica and Importa tests read it back as
            ' modificato.Log.
            campo("NFile", dir & "\Modificati\modificato.Log")
            ' The search includes child controls, and the first match is taken as the output
            ' folder box.
            f.Controls.Find("TextBox1", True)(0).Text = dir & "\Modificati"
            ' The folder has to exist before the button is pressed, because the outputs and the
            ' log are written into it.
            Directory.CreateDirectory(dir & "\Modificati")
            ' The timer is started before the invoke, so it is already ticking when the result
            ' window appears during that call. Every 100 ms it looks for a frm_DialogRisultato,
            ' closes the first one it finds and stops itself.
            Dim chiudi As New Timer With {.Interval = 100}
            AddHandler chiudi.Tick, Sub()
                                        For Each aperta As Form In Application.OpenForms
                                            If TypeOf aperta Is frm_DialogRisultato Then chiudi.Stop() : aperta.Close() : Exit For
                                        Next
                                    End Sub
            chiudi.Start()
            ' The argument 1 is the first button of the button bar, the one the existing comment
            ' refers to.
            GetType(frm_AggiornaXML).GetMethod("Pulsantiera_TastoPremuto", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {1})
        End Using
    End Sub

    ''' <summary>
    ''' Returns Nothing when that worker has no Giorno with that GG, which is how the tests check
    ''' that a day was removed.
    ''' </summary>
    Private Shared Function Giorno(ByVal doc As XmlDocument, ByVal cognome As String, ByVal gg As Integer) As XmlNode
        Return doc.SelectSingleNode("//DenunciaIndividuale[Cognome='" & cognome & "']/DatiRetributivi/Giorno[@GG='" & gg & "']")
    End Function

    <Fact>
    Public Sub Bonifica_CoperturaDiSabatoFestivoENonLavoratoEGiorniRimossi()
        Dim dir As String = Cartella()
        ' April 2024: the 6th is a Saturday, the 7th a Sunday, the 25th a national holiday.
        Dim rossi As String = "<DenunciaIndividuale><Cognome>ROSSI</Cognome><Nome>MARIO</Nome><TipoPaga>M</TipoPaga><DatiRetributivi>" &
            "<TipoLavoratore>SC</TipoLavoratore><GiorniRetribuiti>26</GiorniRetribuiti>" &
            "<Giorno GG=""6""><Lavorato>S</Lavorato></Giorno>" &
            "<Giorno GG=""7""><Lavorato>N</Lavorato></Giorno>" &
            "<Giorno GG=""10""><Lavorato>N</Lavorato></Giorno>" &
            "<Giorno GG=""11""><Lavorato>S</Lavorato></Giorno>" &
            "<Giorno GG=""25""><Lavorato>S</Lavorato><TipoCoperturaGiorn>1</TipoCoperturaGiorn></Giorno>" &
            "</DatiRetributivi></DenunciaIndividuale>"
        ' Full monthly pay with every paid day already covered: the days only marked "Lavorato N" go.
        Dim bianchi As String = "<DenunciaIndividuale><Cognome>BIANCHI</Cognome><Nome>ANNA</Nome><TipoPaga>M</TipoPaga><NumMensilita>12000</NumMensilita><DatiRetributivi>" &
            "<TipoLavoratore>SC</TipoLavoratore><GiorniRetribuiti>1</GiorniRetribuiti>" &
            "<Giorno GG=""2""><Lavorato>S</Lavorato><TipoCoperturaGiorn>X</TipoCoperturaGiorn></Giorno>" &
            "<Giorno GG=""3""><Lavorato>N</Lavorato></Giorno>" &
            "</DatiRetributivi></DenunciaIndividuale>"
        ' Both workers sit in one April 2024 Azienda of a single file, so one /b run handles every
        ' case at once.
        Dim uni As String = Scrivi(dir, "uni.xml", "MTTMRA", Azienda("2024-04", rossi & bianchi))

        Esegui("/b", dir, {uni})

        Dim doc As New XmlDocument
        ' The cleaned copy is written to Modificati as "B_" followed by the chosen file's name.
        doc.Load(dir & "\Modificati\B_uni.xml")
        ' Saturday the 6th, worked, gets X; Sunday the 7th, not worked, gets 0; weekday the 10th,
        ' not worked, gets X.
        Assert.Equal("X", Giorno(doc, "ROSSI", 6).SelectSingleNode("TipoCoperturaGiorn").InnerText)
        Assert.Equal("0", Giorno(doc, "ROSSI", 7).SelectSingleNode("TipoCoperturaGiorn").InnerText)
        Assert.Equal("X", Giorno(doc, "ROSSI", 10).SelectSingleNode("TipoCoperturaGiorn").InnerText)
        ' The worked weekday the 11th is left with no coverage element at all.
        Assert.Null(Giorno(doc, "ROSSI", 11).SelectSingleNode("TipoCoperturaGiorn"))
        ' The holiday's existing coverage "1" becomes X.
        Assert.Equal("X", Giorno(doc, "ROSSI", 25).SelectSingleNode("TipoCoperturaGiorn").InnerText)
        Assert.NotNull(Giorno(doc, "BIANCHI", 2))
        ' BIANCHI's already covered day 2 stays, while day 3, only marked Lavorato N, is removed.
        Assert.Null(Giorno(doc, "BIANCHI", 3))
        ' For /b the log names the file by its name alone, not by its path.
        Assert.Contains("MODIFICATO - uni.xml", IO.File.ReadAllText(dir & "\Modificati\modificato.Log"))
    End Sub

    <Fact>
    Public Sub Unisci_UnFilePerMittenteConLeAziendeInOrdineDiMese()
        Dim dir As String = Cartella()
        ' a1 and a2 share the sender MTTAAA, b1 has another sender, and a2 holds months that come
        ' before a1's.
        Dim a1 As String = Scrivi(dir, "a1.xml", "MTTAAA", Azienda("2024-03", ""))
        Dim b1 As String = Scrivi(dir, "b1.xml", "MTTBBB", Azienda("2024-05", ""))
        Dim a2 As String = Scrivi(dir, "a2.xml", "MTTAAA", Azienda("2024-01", "") & Azienda("2024-02", ""))

        Esegui("/u", dir, {a1, b1, a2})

        Dim mesi = Function(nome As String)
                       Dim doc As New XmlDocument
                       doc.Load(dir & "\Modificati\" & nome)
                       Return (From n As XmlNode In doc.SelectNodes("//Azienda/AnnoMeseDenuncia") Select n.InnerText).ToArray()
                   End Function
        ' Merged output takes the name of the sender's first listed file with "U_" in front, and
        ' its Aziende are in month order: 01, 02 from a2 come before 03 from a1.
        Assert.Equal({"2024-01", "2024-02", "2024-03"}, mesi("U_a1.xml"))
        Assert.Equal({"2024-05"}, mesi("U_b1.xml"))
        ' a2 gets no output of its own, because its content went into U_a1.xml.
        Assert.False(File.Exists(dir & "\Modificati\U_a2.xml"))
    End Sub

    <Fact>
    Public Sub ImportaDenunce_LeDenunceScelteVannoNelFilePrincipale()
        Dim dir As String = Cartella()
        ' The main file also holds a DenunciaAziendale. The XPath below selects only
        ' DenunciaIndividuale, so where VERDI lands relative to it is not checked.
        Dim principale As String = Scrivi(dir, "main.xml", "MTTAAA", Azienda("2024-01", "<DenunciaIndividuale><Cognome>ROSSI</Cognome></DenunciaIndividuale><DenunciaAziendale/>"))
        Dim altro As String = Scrivi(dir, "altro.xml", "MTTAAA", Azienda("2024-01", "<DenunciaIndividuale><Cognome>VERDI</Cognome></DenunciaIndividuale>"))

        ' Only altro is in listaFile; the main file is passed apart as FilePrincipale.
        Esegui("/d", dir, {altro}, principale)

        Dim doc As New XmlDocument
        doc.Load(dir & "\Modificati\U_main.xml")
        ' The imported VERDI comes after the existing ROSSI in the main file's PosContributiva.
        Assert.Equal({"ROSSI", "VERDI"}, (From n As XmlNode In doc.SelectNodes("//PosContributiva/DenunciaIndividuale/Cognome") Select n.InnerText).ToArray())
        ' Unlike the /b log, this one names the imported file by the full path as it was chosen,
        ' forward slashes included.
        Assert.Contains("IMPORTATO - " & altro, IO.File.ReadAllText(dir & "\Modificati\modificato.Log"))
    End Sub

End Class
