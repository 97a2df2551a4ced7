/*
 * Loads and saves the detail rows of a duplication schema through APWCORRENTEContext.
 * CaricaDupliche turns stored ZTabDuplicheDett rows into DuplicheDettGrid rows and returns them as
 * plain objects. SalvaDupliche takes the edited grid rows and the rows the user removed, then
 * rewrites them with fresh sequence numbers. Delete, Insert and DeleteSchema each open their own
 * context and return -1 on failure.
 */
using SyriVio;
using SyriVio.Models;
using APWUtility;
using System.ComponentModel.DataAnnotations;
using System.Data;

namespace APWEntityExt {

    /// <summary>
    /// Editable grid row that mirrors a ZTabDuplicheDett record, keyed by CodErogante, Id and Nuri.
    /// DaDB marks rows loaded from the database, which SalvaDupliche deletes under their old key
    /// before reinserting them.
    /// </summary>
    public class DuplicheDettGrid {
        public bool Modificata { get; set; } = false;
        public int Riga { get; set; } = 0;
        public bool DaDB { get; set; } = false;

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int Id { get; set; }

        [Key]
        public int Nuri { get; set; }

        public int? Tabella { get; set; }
        public string? D1 { get; set; }
        public string? A1 { get; set; }
        public string? D2 { get; set; }
        public string? A2 { get; set; }
        public int? No { get; set; }
        public int? Protette { get; set; }

        public bool Errore { get; set; } = false;
    }

    public class ZTabDuplicheDettClass {
        public List<object> CaricaDupliche(int CodErogante, int ID, string ConnString) {
            var retVal = new List<DuplicheDettGrid>();

            using (var ctx = new APWCORRENTEContext(ConnString)) {
                var row = 1;
                // Rows are ordered by Nuri, so Riga values 1, 2, 3 follow the stored sequence.
                // Each loaded row gets DaDB set to true, while Modificata and Errore keep their
                // false defaults.
                var contoDupliche = ctx.ZTabDuplicheDetts.Where(x => x.CodErogante == CodErogante && x.Id == ID).OrderBy(x => x.Nuri).ToList();
                foreach (var item in contoDupliche) {
                    var m = new DuplicheDettGrid() {
                        Riga = row++,
                        DaDB = true,
                        CodErogante = item.CodErogante,
                        Id = item.Id,
                        Nuri = item.Nuri,
                        Tabella = item.Tabella,
                        D1 = item.D1,
                        A1 = item.A1,
                        D2 = item.D2,
                        A2 = item.A2,
                        No = item.No,
                        Protette = item.Protette
                    };
                    retVal.Add(m);
                }
            }
            // The result is returned as a list of object, so callers cast back to
            // DuplicheDettGrid; SalvaDupliche casts its input lists to that same type.
            return retVal.Cast<object>().ToList();
        }

        public bool SalvaDupliche(int codErogante, List<object> listaDati, List<object> listaDatiDaEliminare, string ConnString) {
            bool retVal = true;
            List<ZTabDuplicheDett> listaDaSalvare = new List<ZTabDuplicheDett>();
            List<ZTabDuplicheDett> listaDaEliminare = new List<ZTabDuplicheDett>();

            // Cast runs outside the try, so an element that is not a DuplicheDettGrid throws to
            // the caller instead of making the method return false.
            foreach (var item in listaDatiDaEliminare.Cast<DuplicheDettGrid>().ToList()) {
                var row = new ZTabDuplicheDett {
                    CodErogante = item.CodErogante,
                    Id = item.Id,
                    Nuri = item.Nuri,
                    Tabella = item.Tabella,
                    D1 = item.D1,
                    A1 = item.A1,
                    D2 = item.D2,
                    A2 = item.A2,
                    No = item.No,
                    Protette = item.Protette,
                };
                listaDaEliminare.Add(row);
            }

            int row2 = 1;
            // Rows are renumbered 1 to n in the order of their current Nuri, which closes gaps:
            // Nuri 2, 5, 9 are saved as 1, 2, 3.
            foreach (var item in listaDati.Cast<DuplicheDettGrid>().OrderBy(x => x.Nuri).ToList()) {
                var row = new ZTabDuplicheDett {
                    CodErogante = item.CodErogante,
                    Id = item.Id,
                    Nuri = row2++,
                    Tabella = item.Tabella,
                    D1 = item.D1,
                    A1 = item.A1,
                    D2 = item.D2,
                    A2 = item.A2,
                    No = item.No,
                    Protette = item.Protette,
                };
                listaDaSalvare.Add(row);
                // A row loaded from the database is deleted under its old Nuri and inserted under
                // its new one. This way a renumbered row neither collides with the key still held
                // by an old row nor leaves that old row behind.
                if (item.DaDB) {
                    listaDaEliminare.Add(new ZTabDuplicheDett {
                        CodErogante = item.CodErogante,
                        Id = item.Id,
                        Nuri = item.Nuri,
                    });
                }
            }

            try {
                // The delete and insert share one transaction, so an insert failure leaves the
                // deleted rows in place.
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                    ctx.SostituisciRighe(listaDaEliminare, listaDaSalvare);
            }
            catch (Exception) {
                // Any exception during the replacement becomes a false result and is not passed to
                // the caller.
                retVal = false;
            }
            return retVal;
        }

        public int Delete(List<ZTabDuplicheDett> listDupliche, string ConnString) {
            var retVal = -1;
            try {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString)) {
                    ctx.ZTabDuplicheDetts.RemoveRange(listDupliche);
                    // Returns the number of rows SaveChanges affected, or -1 if anything threw.
                    retVal = ctx.SaveChanges();
                }
            }
            catch (Exception) {
            }
            return retVal;
        }

        public int Insert(List<ZTabDuplicheDett> listDupliche, string ConnString) {
            // Same contract as Delete: the affected row count, or -1 on any exception.
            var retVal = -1;
            try {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString)) {
                    ctx.ZTabDuplicheDetts.AddRange(listDupliche);
                    retVal = ctx.SaveChanges();
                }
            }
            catch (Exception) {
            }

            return retVal;
        }

        public int DeleteSchema(int ID, string ConnString) {
            int retVal = -1;
            try {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString)) {
                    // Matches rows by Id alone. Detail rows and ZTabDupliche rows are removed by a
                    // single SaveChanges, so the returned count covers both tables.
                    var dup = ctx.ZTabDuplicheDetts.Where(x => x.Id == ID).ToList();
                    ctx.ZTabDuplicheDetts.RemoveRange(dup);
                    var dup2 = ctx.ZTabDupliches.Where(x => x.Id == ID).ToList();
                    ctx.ZTabDupliches.RemoveRange(dup2);
                    retVal = ctx.SaveChanges();
                }
            }
            catch (Exception) {
            }

            return retVal;
        }
    }
}
