/*
 * Each test writes rows with one EF context, disposes it, then opens a new context on the same
 * catalog to read them. The read therefore goes to the database instead of being answered from
 * entities the first context already tracks. The checks cover composite lookups, inclusive date
 * ranges with an open end, reads through views, Find with a key of several columns, a join across
 * link rows, and ids filled in on save. Each test uses its own CodErogante or key values, so rows
 * left by other tests do not match its queries.
 */
using System;
using System.Linq;
using APWEntityARCH;
using APWEntityARCH.Models;
using BrisaLia;
using EvmeLin;
using EvmeLin.Models;
using MiriMex;
using SyriVio;
using TestSupport;
using Xunit;

namespace EFModels.Tests
{
    /// <summary>One query and one SaveChanges per context, on tables the jobs use, through the SQL Server stand-in.</summary>
    public class ModelContextTests
    {
        /// <summary>
        /// Gives the connection string for a named catalog. Every context in these tests is opened
        /// through it.
        /// </summary>
        private static string Cs(string catalog) => SqlStandIn.Shared.ConnectionString(catalog);

        [Fact]
        public void APWGEN_TbConf_SavedValueIsReadBackByKeyAndUser()
        {
            // 008/006 clsTBConf.SetValore and GetValore (A_TBConf declares a trigger; the key is Chiave + IDUtente).
            using (var db = new APWGENContext(Cs("APWGEN")))
            {
                // The two rows share Chiave and differ only by Idutente, so the lookup must filter
                // on both to reach utente7.
                db.ATbconfs.Add(new ATbconf { Chiave = "EFModelsTest", Idutente = 7, Valore = "utente7" });
                db.ATbconfs.Add(new ATbconf { Chiave = "EFModelsTest", Idutente = 8, Valore = "utente8" });
                db.SaveChanges();
            }
            using (var db = new APWGENContext(Cs("APWGEN")))
            {
                // Equals inside the predicate is translated into SQL equality. Because user 8's
                // row is also stored, a filter on Chiave alone could return either row.
                var cv = db.ATbconfs.FirstOrDefault(x => x.Chiave.Equals("EFModelsTest") && x.Idutente.Equals(7));
                // With ?. a missing row fails the assertion as null instead of throwing.
                Assert.Equal("utente7", cv?.Valore);
            }
        }

        [Fact]
        public void APWCORRENTE_AddressValidOnADate_AsClsIndirizzoFindsIt()
        {
            // 008 ClsIndirizzo: the address whose period (DateOnly, both ends included) holds the date.
            using (var db = new APWCORRENTEContext(Cs("APWCORRENTE")))
            {
                // The first period is closed by DataFine. The second has no DataFine, so it stays
                // open.
                db.ZAnaIndirizzis.Add(new SyriVio.Models.ZAnaIndirizzi { CodErogante = 31, CodDipendente = 1, DataInizio = new DateOnly(2020, 1, 1), DataFine = new DateOnly(2023, 12, 31), Indd = "Via Vecchia 1" });
                db.ZAnaIndirizzis.Add(new SyriVio.Models.ZAnaIndirizzi { CodErogante = 31, CodDipendente = 1, DataInizio = new DateOnly(2024, 1, 1), Indd = "Via Nuova 2" });
                db.SaveChanges();
            }
            using (var db = new APWCORRENTEContext(Cs("APWCORRENTE")))
            {
                // Both ends are inclusive, and a null DataFine matches any date from DataInizio
                // on. The last day of the first period matches only the first row, because the
                // second starts the next day. The first day of the second period matches only the
                // second row. A day before the first period matches neither, so At returns null.
                string At(DateOnly dd2) => db.ZAnaIndirizzis.FirstOrDefault(x => x.CodErogante == 31 && x.CodDipendente == 1
                    && x.DataInizio <= dd2 && (x.DataFine == null || x.DataFine >= dd2))?.Indd;
                Assert.Equal("Via Vecchia 1", At(new DateOnly(2023, 12, 31)));
                Assert.Equal("Via Nuova 2", At(new DateOnly(2024, 1, 1)));
                Assert.Null(At(new DateOnly(2019, 12, 31)));
            }
        }

        [Fact]
        public void APWCORRENTE_KeylessAddressView_ReadsTheRowsNewestFirst()
        {
            // 012 AnaIndirizziClass (008 frmAnagraficaPercipienti): vw_AnaIndirizzi, newest address first.
            using (var db = new APWCORRENTEContext(Cs("APWCORRENTE")))
            {
                db.ZAnaIndirizzis.Add(new SyriVio.Models.ZAnaIndirizzi { CodErogante = 32, CodDipendente = 4, DataInizio = new DateOnly(2021, 3, 1), Cmre = "Primo" });
                db.ZAnaIndirizzis.Add(new SyriVio.Models.ZAnaIndirizzi { CodErogante = 32, CodDipendente = 4, DataInizio = new DateOnly(2022, 5, 16), Cmre = "Secondo" });
                db.SaveChanges();
            }
            using (var db = new APWCORRENTEContext(Cs("APWCORRENTE")))
            {
                // The rows were written to ZAnaIndirizzis and are read back through the view.
                // Ordering by DataInizio descending puts the later start, "Secondo", first.
                var righe = db.VwAnaIndirizzis.Where(x => x.CodErogante == 32 && x.CodDipendente == 4).OrderByDescending(y => y.DataInizio).ToList();
                Assert.Equal(new[] { "Secondo", "Primo" }, righe.Select(r => r.Cmre));
                // DataInizio comes back through the view as the same DateOnly that was stored.
                Assert.Equal(new DateOnly(2022, 5, 16), righe[0].DataInizio);
            }
        }

        [Fact]
        public void APWSTORICO_MonthlyCopies_AreFoundByTheirPrimaryKeyInOrder()
        {
            // Storico rows carry AnnoMese first in [PrimaryKey]: Find takes the key values in that order.
            using (var db = new ApwstoricoContext(Cs("APWSTORICO")))
            {
                // CodErogante, CodDipendente and DataInizio are the same in both rows, so only
                // AnnoMese tells them apart as keys.
                db.ZAnaIndirizzis.Add(new MiriMex.Models.ZAnaIndirizzi { AnnoMese = "202401", CodErogante = 5, CodDipendente = 9, DataInizio = new DateOnly(2020, 1, 1), Indd = "gennaio" });
                db.ZAnaIndirizzis.Add(new MiriMex.Models.ZAnaIndirizzi { AnnoMese = "202402", CodErogante = 5, CodDipendente = 9, DataInizio = new DateOnly(2020, 1, 1), Indd = "febbraio" });
                db.SaveChanges();
            }
            using (var db = new ApwstoricoContext(Cs("APWSTORICO")))
            {
                // With the other three values equal, only "202402" picks the febbraio row. When no
                // row has the key, Find returns null, and the assertion fails instead of throwing.
                Assert.Equal("febbraio", db.ZAnaIndirizzis.Find("202402", 5, 9, new DateOnly(2020, 1, 1))?.Indd);
            }
        }

        [Fact]
        public void ZalsaNix_ImportedLabelCopy_IsLinkedToItsSong()
        {
            // 008 frmImportaLC: a label copy, its song (Brani) and the link row.
            using (var db = new QUARETROZalsaNixContext(Cs("APWZalsaNix")))
            {
                db.LabelCopies.Add(new BrisaLia.Models.LabelCopy { CodLabelCopy = "LC-EF-1", Titolo = "Album" });
                db.Branis.Add(new BrisaLia.Models.Brani { Isrc = "ITEF00000001", Titolo = "Brano", Data = new DateTime(2024, 3, 1), IgnoraElaborazione = false });
                // The link row repeats the keys of the two rows above. All three are saved in the
                // same SaveChanges.
                db.LabelCopyBranis.Add(new BrisaLia.Models.LabelCopyBrani { CodLabelCopy = "LC-EF-1", Isrc = "ITEF00000001" });
                db.SaveChanges();
            }
            using (var db = new QUARETROZalsaNixContext(Cs("APWZalsaNix")))
            {
                // The query joins the link rows to Branis on Isrc and keeps this label copy's
                // links only. The single link yields exactly one title.
                var titoli = (from l in db.LabelCopyBranis
                              join b in db.Branis on l.Isrc equals b.Isrc
                              where l.CodLabelCopy == "LC-EF-1"
                              select b.Titolo).ToList();
                Assert.Equal(new[] { "Brano" }, titoli);
            }
        }

        [Fact]
        public void APWARCH1_NewPortalLogin_GetsItsIdAndIsFoundByMail()
        {
            // 008 GestioneLogin.CreaLoginEMAIL_*: the login is added and looked up by lowercased mail.
            int id;
            using (var db = new APWARCH1Context(Cs("APWARCH1")))
            {
                // Id is left unset, and Password is an empty string.
                var utente = new DUtenti { Login = "Mario.Rossi@example.org", CodErogante = 12, Cofi = "RSRLWX43Y41X667P", PiCf = "01234567890", Password = string.Empty, CambioPwd = true, DaVerificare = true };
                db.DUtentis.Add(utente);
                db.SaveChanges();
                // Id is read after SaveChanges. The assertion below expects the database to have
                // given it a positive value.
                id = utente.Id;
            }
            Assert.True(id > 0);
            using (var db = new APWARCH1Context(Cs("APWARCH1")))
            {
                // Login was stored in mixed case. ToLower in the query compares the lowercased
                // value, so the lowercased mail finds it. Assert.Single then requires exactly one
                // match.
                var lista = (from x in db.DUtentis where x.Login.ToLower().Equals("mario.rossi@example.org") select x).ToList();
                Assert.Equal(id, Assert.Single(lista).Id);
            }
        }

        [Fact]
        public void APWARCH1_ArchivedDocument_IsReadThroughTheView()
        {
            // 009 clsArchiviazioneCore.APPEstraiFile: vw_D_Archiviazione by ID.
            var guid = Guid.NewGuid();
            int id;
            using (var db = new APWARCH1Context(Cs("APWARCH1")))
            {
                // GuidFile is new on each run, so the row read through the view can only come from
                // this insert.
                var doc = new DArchiviazione { CodErogante = 3, PiCf = "01234567890", Cofi = "VRDLGU70B02F205X", AnnoMese = "202405", TipoDoc = "CE", NomeFile = "cedolino.pdf", GuidFile = guid, VisibilitaPortale = true, Stato = 0 };
                db.DArchiviaziones.Add(doc);
                db.SaveChanges();
                // The id filled in by SaveChanges is what the view is queried by below.
                id = doc.Id;
            }
            using (var db = new APWARCH1Context(Cs("APWARCH1")))
            {
                // Assert.Single requires the view to show exactly one row for the inserted id.
                var vd = Assert.Single(db.VwDArchiviaziones.Where(x => x.Id == id).ToList());
                Assert.Equal("202405", vd.AnnoMese);
                Assert.Equal(guid, vd.GuidFile);
            }
        }
    }
}
