/*
 * Tests Main.IntegraFile, which merges a secondary monthly contribution file into a main one and
 * writes the result under a given name in a folder. Builders compose the XML: a sender code, then
 * companies by tax code, each with one position holding individual reports and a summary block of
 * count, debit and credit. Success returns an empty string; the tests then load the output and
 * check which reports each position holds and its updated totals. Failures come back as Italian
 * error texts.
 */
using System.IO;
using System.Linq;
using System.Xml;
using Xunit;
using ZenteFen;

public class IntegraFileTests
{
    /// <summary>
    /// Placeholders {0}, {1} and {2} take the report count, the debit total and the credit total.
    /// </summary>
    const string Quadratura = "<DenunciaAziendale><DatiQuadraturaRetrContr><NumDenIndiv>{0}</NumDenIndiv><TotaleADebito>{1}</TotaleADebito><TotaleACredito>{2}</TotaleACredito></DatiQuadraturaRetrContr></DenunciaAziendale>";

    /// <summary>
    /// Every company gets the same month, so only the tax code tells companies apart.
    /// </summary>
    static string Azienda(string cf, string posizione) =>
        "<Azienda><AnnoMeseDenuncia>2024-01</AnnoMeseDenuncia><CFAzienda>" + cf + "</CFAzienda>" + posizione + "</Azienda>";

    static string Posizione(string matricola, string denunce, int n, int debito, int credito) =>
        "<PosContributiva><Matricola>" + matricola + "</Matricola>" + denunce + string.Format(Quadratura, n, debito, credito) + "</PosContributiva>";

    static string Denuncia(string cf) => "<DenunciaIndividuale><CFLavoratore>" + cf + "</CFLavoratore></DenunciaIndividuale>";

    /// <summary>
    /// The sender's tax code is written once at the top; IntegraFile compares it between the two
    /// files.
    /// </summary>
    static string Scrivi(string dir, string nome, string mittente, string aziende)
    {
        var path = Path.Combine(dir, nome);
        File.WriteAllText(path, "<DenunceMensili><DatiMittente><CFMittente>" + mittente + "</CFMittente></DatiMittente>" + aziende + "</DenunceMensili>");
        return path;
    }

    static string NuovaCartella()
    {
        var dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        Directory.CreateDirectory(dir);
        return dir;
    }

    [Fact]
    public void MatchingCompanyGainsTheMissingDenunciaAndItsTotals()
    {
        var dir = NuovaCartella();
        // The main file holds two companies and the second file holds only the first. Merging M1
        // gives AAA then BBB, count 1+1=2, debit 1500+250=1750 and credit 100+50=150. Company
        // 22222222222 stays unchanged, so the output still has 2 companies.
        var main = Scrivi(dir, "main.xml", "MTT01", Azienda("11111111111", Posizione("M1", Denuncia("AAA"), 1, 1500, 100)) + Azienda("22222222222", Posizione("M2", "", 0, 0, 0)));
        var second = Scrivi(dir, "second.xml", "MTT01", Azienda("11111111111", Posizione("M1", Denuncia("BBB"), 1, 250, 50)));

        Assert.Equal("", Main.IntegraFile(main, second, dir, "out.xml"));

        var doc = new XmlDocument();
        doc.Load(Path.Combine(dir, "out.xml"));
        var pos = doc.SelectNodes("//Azienda")[0].SelectSingleNode("PosContributiva");
        Assert.Equal(new[] { "AAA", "BBB" }, new[] { pos.SelectNodes("DenunciaIndividuale")[0].InnerText, pos.SelectNodes("DenunciaIndividuale")[1].InnerText });
        var q = pos.SelectSingleNode("DenunciaAziendale/DatiQuadraturaRetrContr");
        Assert.Equal("2", q["NumDenIndiv"].InnerText);
        Assert.Equal("1750", q["TotaleADebito"].InnerText);
        Assert.Equal("150", q["TotaleACredito"].InnerText);
        Assert.Equal(2, doc.SelectNodes("//Azienda").Count);
    }

    [Fact]
    public void EachMatchingPositionGainsOnlyItsOwnDenunceAndANewCompanyIsAddedWhole()
    {
        var dir = NuovaCartella();
        // Company 33333333333 exists only in the second file and is appended whole after the main
        // file's companies, keeping its own count of 1 and debit of 90.
        var main = Scrivi(dir, "main.xml", "MTT01", Azienda("11111111111", Posizione("M1", Denuncia("AAA"), 1, 1500, 100)) + Azienda("22222222222", Posizione("M2", Denuncia("CCC"), 1, 700, 0)));
        var second = Scrivi(dir, "second.xml", "MTT01", Azienda("11111111111", Posizione("M1", Denuncia("BBB"), 1, 250, 50)) + Azienda("22222222222", Posizione("M2", Denuncia("DDD"), 1, 300, 0))
            + Azienda("33333333333", Posizione("M3", Denuncia("EEE"), 1, 90, 0)));

        Assert.Equal("", Main.IntegraFile(main, second, dir, "out.xml"));

        var doc = new XmlDocument();
        doc.Load(Path.Combine(dir, "out.xml"));
        var aziende = doc.SelectNodes("//Azienda");
        Assert.Equal(3, aziende.Count);
        // Each row is the company index, the expected report order and the expected debit;
        // 700+300=1000 for M2. The count is checked as the number of listed reports.
        foreach (var (i, denunce, debito) in new[] { (0, "AAA BBB", "1750"), (1, "CCC DDD", "1000"), (2, "EEE", "90") })
        {
            var pos = aziende[i].SelectSingleNode("PosContributiva");
            Assert.Equal(denunce, string.Join(" ", pos.SelectNodes("DenunciaIndividuale").Cast<XmlNode>().Select(n => n.InnerText)));
            Assert.Equal(denunce.Split(' ').Length.ToString(), pos.SelectSingleNode("DenunciaAziendale/DatiQuadraturaRetrContr/NumDenIndiv").InnerText);
            Assert.Equal(debito, pos.SelectSingleNode("DenunciaAziendale/DatiQuadraturaRetrContr/TotaleADebito").InnerText);
        }
    }

    [Fact]
    public void ACompanyAddedByAnEarlierPassGainsTheDenunceOfItsLaterBlock()
    {
        var dir = NuovaCartella();
        var main = Scrivi(dir, "main.xml", "MTT01", Azienda("11111111111", Posizione("M1", Denuncia("AAA"), 1, 1500, 100)));
        // Company 33333333333 appears twice in the second file, with 11111111111 between its
        // blocks. The first block adds it as a new company, and the later block must merge into
        // that added copy rather than add a second one.
        var second = Scrivi(dir, "second.xml", "MTT01", Azienda("33333333333", Posizione("M3", Denuncia("DDD"), 1, 90, 0))
            + Azienda("11111111111", Posizione("M1", Denuncia("BBB"), 1, 250, 50)) + Azienda("33333333333", Posizione("M3", Denuncia("EEE"), 1, 60, 0)));

        Assert.Equal("", Main.IntegraFile(main, second, dir, "out.xml"));

        var doc = new XmlDocument();
        doc.Load(Path.Combine(dir, "out.xml"));
        var aziende = doc.SelectNodes("//Azienda");
        Assert.Equal(2, aziende.Count);
        // Index 1 is the company added from the second file, after the main file's single company.
        // Merging gives DDD EEE, count 2 and debit 90+60=150.
        var pos = aziende[1].SelectSingleNode("PosContributiva");
        Assert.Equal("DDD EEE", string.Join(" ", pos.SelectNodes("DenunciaIndividuale").Cast<XmlNode>().Select(n => n.InnerText)));
        Assert.Equal("2", pos.SelectSingleNode("DenunciaAziendale/DatiQuadraturaRetrContr/NumDenIndiv").InnerText);
        Assert.Equal("150", pos.SelectSingleNode("DenunciaAziendale/DatiQuadraturaRetrContr/TotaleADebito").InnerText);
    }

    [Fact]
    public void AnotherSenderIsRefusedWithAnErrorText()
    {
        var dir = NuovaCartella();
        var main = Scrivi(dir, "main.xml", "MTT01", Azienda("11111111111", Posizione("M1", Denuncia("AAA"), 1, 1500, 100)));
        var second = Scrivi(dir, "second.xml", "MTT99", Azienda("11111111111", Posizione("M1", Denuncia("BBB"), 1, 250, 50)));

        // The sender codes differ, so an error text is returned and no output file is written.
        Assert.Equal("I Codici Fiscale dei mittenti non corrispondono", Main.IntegraFile(main, second, dir, "out.xml"));
        Assert.False(File.Exists(Path.Combine(dir, "out.xml")));
    }

    [Fact]
    public void AMissingSecondaryFileIsReported()
    {
        var dir = NuovaCartella();
        var main = Scrivi(dir, "main.xml", "MTT01", Azienda("11111111111", Posizione("M1", Denuncia("AAA"), 1, 1500, 100)));

        // A secondary path that does not exist gives this message.
        Assert.Equal("Il percorso indicato per il file secondario non è corretto.", Main.IntegraFile(main, Path.Combine(dir, "nessuno.xml"), dir, "out.xml"));
    }
}
