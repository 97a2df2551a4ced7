/*
 * Each test seeds rows through an EF context on a connection string from SqlStandIn.Shared,
 * disposes that context, then calls a loading or saving class and checks what it returns. The
 * seeding context is closed before the class runs, so the class reads rows that are already saved,
 * over its own connection. The tests cover filtering and order, null values turned into defaults,
 * a save that fails part way without losing stored rows, and the parsing of label-copy text, which
 * needs no database.
 */
using System.Collections.Generic;
using System.Linq;
using APWEntityExt;
using EvmeLin;
using EvmeLin.Models;
using TestSupport;
using Xunit;

namespace EFModels.Tests
{
    public class DPRangeTests
    {
        [Fact]
        public void CaricaDPRange_GivesOnlyTheFieldsRangeInRowOrder()
        {
            // 008 ucDPRange.CaricaDati: the values of one payroll field only, in Riga order.
            string gen = SqlStandIn.Shared.ConnectionString("APWGEN");
            using (var db = new APWGENContext(gen))
            {
                // The rows go in with Riga 2 first, so the ordered result checks the method's own
                // sorting and not the order of insertion. The null Descrizione here is expected
                // back as "" below.
                db.TCampiDpRanges.Add(new TCampiDpRange { Dp = 901, Riga = 2, Valore = "B", Descrizione = null });
                db.TCampiDpRanges.Add(new TCampiDpRange { Dp = 901, Riga = 1, Valore = "A", Descrizione = "primo" });
                // A row of another Dp, which must not appear among the results for 901.
                db.TCampiDpRanges.Add(new TCampiDpRange { Dp = 902, Riga = 1, Valore = "Z", Descrizione = "altro campo" });
                db.SaveChanges();
            }

            // The result is a non-generic collection, so it is cast to DPRangeGrid before the
            // assertions.
            var righe = new DPRangeClass().CaricaDPRange(1, 901, SqlStandIn.Shared.ConnectionString("APWCORRENTE"), gen, "").Cast<DPRangeGrid>().ToList();

            Assert.Equal(new[] { "A", "B" }, righe.Select(r => r.Valore));
            Assert.All(righe, r => Assert.Equal(901, r.DP));
            // The null Descrizione of Riga 2 comes back as an empty string, not null.
            Assert.Equal(new[] { "primo", "" }, righe.Select(r => r.Descrizione));
        }

        [Fact]
        public void CaricaFamiliari_AMemberWithNoPercentage_LoadsWithZero()
        {
            // 008's family tab (AnaFamiClass.CaricaFamiliari): a stored member whose Perc is NULL.
            string lav = SqlStandIn.Shared.ConnectionString("APWCORRENTE");
            using (var db = new SyriVio.APWCORRENTEContext(lav))
            {
                // Perc is not set, so it is stored as NULL. CoFi is written in lowercase.
                db.ZAnaFamis.Add(new SyriVio.Models.ZAnaFami { CodErogante = 41, CodDipendente = 1, Progr = 2, CoFi = "rssmra10a01h501x" });
                db.SaveChanges();
            }

            // Index 1 is read below, so the test expects one row ahead of the seeded member in the
            // returned list.
            var righe = new AnaFamiClass().CaricaFamiliari(41, 1, lav).Cast<AnaFamiGrid>().ToList();

            // The lowercase CoFi comes back uppercased as Cofi.
            Assert.Equal("RSSMRA10A01H501X", righe[1].Cofi);
            // A NULL Perc loads as 0 in PercDetraz instead of failing the load.
            Assert.Equal(0, righe[1].PercDetraz);
        }

        [Fact]
        public void SalvaTabella_ANewRowWithAStoredCode_FailsAndKeepsTheStoredRows()
        {
            // ProspContabiliClass: the edited stored row is deleted, then the insert meets the stored code again.
            string lav = SqlStandIn.Shared.ConnectionString("APWCORRENTE");
            using (var db = new SyriVio.APWCORRENTEContext(lav))
            {
                db.ZTabProspContabilis.Add(new SyriVio.Models.ZTabProspContabili { CodErogante = 42, Idprospetto = 1, DescProspetto = "Vendite" });
                db.ZTabProspContabilis.Add(new SyriVio.Models.ZTabProspContabili { CodErogante = 42, Idprospetto = 2, DescProspetto = "Acquisti" });
                db.SaveChanges();
            }
            var cp = new ProspContabiliClass();
            // Sorting by IDProspetto puts the Idprospetto 1 row at index 0.
            var righe = cp.CaricaTabella(42, lav).Cast<ProspContabiliGrid>().OrderBy(r => r.IDProspetto).ToList();
            righe[0].DescProspetto = "Vendite Italia";
            righe[0].Modificata = true;
            // The new row reuses the stored code 2, so the insert clashes with a row already in
            // the table.
            righe.Add(new ProspContabiliGrid { IDProspetto = 2, DescProspetto = "Nuovo", Modificata = true });

            // SalvaTabella reports the failure by returning false.
            Assert.False(cp.SalvaTabella(42, righe.Cast<object>().ToList(), new List<object>(), lav));

            var salvate = cp.CaricaTabella(42, lav).Cast<ProspContabiliGrid>().OrderBy(r => r.IDProspetto);
            // Both descriptions are unchanged: "Vendite Italia" was not saved, and row 1 was not
            // lost, even though it was deleted before the insert failed.
            Assert.Equal(new[] { "Vendite", "Acquisti" }, salvate.Select(r => r.DescProspetto));
        }

        [Fact]
        public void LabelCopy_ATrackWithoutIsrc_IsSkippedAndTheNextKeepsItsOwn()
        {
            // 008 frmImportaLC: PdfPig gives a page as one line of text; the first track has no ISRC yet.
            var album = new UniversalLabelCopyParser().Parse("Artist: I PROVATitle: ALBUMCatalog Number: LC0815UPC 8000000000001 -"
                + "1. Prima Canzone 0:03:21 -2. Seconda Canzone 0:02:10 ISRC: GBAAA2400002 -", "01/03/2024");

            // Assert.Single fails if the first track, which has no ISRC, is returned as well.
            var brano = Assert.Single(album.Tracks);
            // The kept track keeps its number 2 instead of being renumbered, and takes the ISRC
            // that follows its duration.
            Assert.Equal((2, "Seconda Canzone", "GBAAA2400002"), (brano.Number, brano.Title, brano.ISRC));
        }
    }
}
