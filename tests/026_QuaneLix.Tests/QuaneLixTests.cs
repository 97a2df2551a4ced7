/*
 * Tests three QuaneLix helpers. A file is compressed into a password-protected archive and
 * extracted again. Hours written as hours.minutes are converted to and from minutes. A cell's text
 * is set into an object property of another type.
 */
using System;
using System.IO;
using QuaneLix;
using Xunit;

public class ZipClassTests
{
    static string NuovaCartella()
    {
        var dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        Directory.CreateDirectory(dir);
        return dir;
    }

    [Fact]
    public void AProtectedZipOpensAgainWithTheSameContentAndOnlyWithItsPassword()
    {
        var dir = NuovaCartella();
        var origine = Path.Combine(dir, "007ARC99.json");
        File.WriteAllText(origine, "{\"Tabelle\":[1,2,3]}");
        var zip = Path.Combine(dir, "007ARC99.jdt");

        // The archive gets a custom .jdt extension; extraction still restores the entry under the
        // source file's name.
        new ZipClass().ComprimiFile(origine, zip, "segreta");

        var fuori = Path.Combine(dir, "fuori");
        new ZipClass().EstraiFile(zip, fuori, "segreta");
        Assert.Equal("{\"Tabelle\":[1,2,3]}", File.ReadAllText(Path.Combine(fuori, "007ARC99.json")));

        // A wrong password has to fail; any exception type is accepted.
        Assert.ThrowsAny<Exception>(() => new ZipClass().EstraiFile(zip, Path.Combine(dir, "altra"), "sbagliata"));
    }
}

public class UtilitaClassTests
{
    [Fact]
    public void HoursInHhMmFormSubtractThroughMinutes()
    {
        // 8.00 - 5.45 (hours.minutes) is 2 hours and 15 minutes, as clsImportazioneAssenze computes it.
        Assert.Equal(2.15m, UtilitaClass.MinutiToOre(UtilitaClass.OreToMinuti(8.00m) - UtilitaClass.OreToMinuti(5.45m)));
        // For a DateTime only the time of day counts: 5 h 15 min is 5×60+15 = 315 minutes.
        Assert.Equal(315, UtilitaClass.OreToMinuti(new DateTime(2024, 1, 1, 5, 15, 0)));
    }
}

public class DatabaseTests
{
    /// <summary>
    /// The properties cover a string, a nullable double and a short, so the conversion is checked
    /// for each kind.
    /// </summary>
    class Percipiente { public string Cogd { get; set; } public double? N01 { get; set; } public short Livello { get; set; } }

    [Fact]
    public void ACellsTextIsStoredInAPropertyOfItsOwnType()
    {
        // 020's import of a vertical sheet maps each cell's text onto the payee's field named by its DP.
        var p = new Percipiente();
        Database.SetPropertyValue(p, "Cogd", "ROSSI");
        Database.SetPropertyValue(p, "N01", "3");
        Database.SetPropertyValue(p, "Livello", "2");
        // "3" lands in double? as 3.0 and "2" lands in the short, so SetPropertyValue converts the
        // text to the property's type, including the type underlying a Nullable.
        Assert.Equal(("ROSSI", (double?)3, (short)2), (p.Cogd, p.N01, p.Livello));
    }
}
