Imports System.IO
Imports Xunit

Public Class ValidazioneTests

    ''' <summary>
    ''' The schema accepts one Aziende root holding only Azienda elements, and each Azienda needs a
    ''' CF attribute.
    ''' </summary>
    Private Const Schema As String =
        "<xs:schema xmlns:xs=""http://www.w3.org/2001/XMLSchema"">" &
        "<xs:element name=""Aziende""><xs:complexType><xs:sequence>" &
        "<xs:element name=""Azienda"" maxOccurs=""unbounded""><xs:complexType>" &
        "<xs:attribute name=""CF"" type=""xs:string"" use=""required""/></xs:complexType></xs:element>" &
        "</xs:sequence></xs:complexType></xs:element></xs:schema>"

    <Fact>
    Public Sub EseguiValidazione_AccettaIlValidoESegnalaIlNonValido()
        ' A fresh folder per test, named from a GUID, keeps each run's schema and result files
        ' apart from other runs.
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "val" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(cartella, "Modelli"))
        Directory.CreateDirectory(Path.Combine(cartella, "ok"))
        Directory.CreateDirectory(Path.Combine(cartella, "ko"))
        ' The schema goes under Modelli in the folder passed as the third argument, which is where
        ' a validation of kind 4 is expected to load it from.
        File.WriteAllText(Path.Combine(cartella, "Modelli", "AnagraficaAziende.xsd"), Schema)
        Dim valido As String = Path.Combine(cartella, "ok", "aziende.xml")
        Dim nonValido As String = Path.Combine(cartella, "ko", "aziende.xml")
        File.WriteAllText(valido, "<Aziende><Azienda CF=""01234567890""/></Aziende>")
        ' This file is invalid in two ways: the Azienda lacks CF, and Dipendente is not allowed in
        ' the sequence.
        File.WriteAllText(nonValido, "<Aziende><Azienda/><Dipendente/></Aziende>")

        ' Each call writes RisultatoValidazione.txt next to the validated file, which is why the
        ' two XML files sit in separate subfolders.
        Validazione.EseguiValidazione(4, valido, cartella)
        Validazione.EseguiValidazione(4, nonValido, cartella)

        Assert.True(Validazione.VerificaXML(Path.Combine(cartella, "ok", "RisultatoValidazione.txt")))
        Assert.False(Validazione.VerificaXML(Path.Combine(cartella, "ko", "RisultatoValidazione.txt")))
        ' The failing result file carries its errors as text with the Errore prefix.
        Assert.Contains("Errore: ", File.ReadAllText(Path.Combine(cartella, "ko", "RisultatoValidazione.txt")))
    End Sub

    <Fact>
    Public Sub EseguiValidazione_InUnaNuovaCartellaITotaliPartonoDaZero()
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "val" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(cartella, "Modelli"))
        File.WriteAllText(Path.Combine(cartella, "Modelli", "AnagraficaAziende.xsd"), Schema)
        ' The invalid file is validated first. The valid file's result must still pass, showing
        ' that counts from the other subfolder are not carried over.
        For Each sotto As String In {"ko", "ok"}
            Directory.CreateDirectory(Path.Combine(cartella, sotto))
            File.WriteAllText(Path.Combine(cartella, sotto, "aziende.xml"), If(sotto = "ok", "<Aziende><Azienda CF=""01234567890""/></Aziende>", "<Aziende><Azienda/></Aziende>"))
            Validazione.EseguiValidazione(4, Path.Combine(cartella, sotto, "aziende.xml"), cartella)
        Next

        Assert.True(Validazione.VerificaXML(Path.Combine(cartella, "ok", "RisultatoValidazione.txt")))
    End Sub

End Class
