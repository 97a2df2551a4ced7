/*
 * Reads and writes address rows for a CodErogante and CodDipendente pair. CaricaTabella reads the
 * VwAnaIndirizzis view into AnaIndirizziGrid rows and returns them as objects. SalvaIndirizzo
 * turns one grid row back into a ZAnaIndirizzi entity and passes it to the context's
 * SostituisciRighe, while Delete and Insert apply lists of entities directly. Each method opens
 * and disposes its own context, and the write methods report failure through their return value
 * instead of throwing.
 */
using SyriVio;
using SyriVio.Models;
using Microsoft.EntityFrameworkCore;

namespace APWEntityExt
{
    public class AnaIndirizziClass
    {
        public List<object> CaricaTabella(Int32 CodErogante, Int32 CodDipendente, String ConnString)
        {
            List<AnaIndirizziGrid> grid = new List<AnaIndirizziGrid>();
            using (var db = new SyriVio.APWCORRENTEContext(ConnString))
            {
                Int32 n = 1;
                // Sorted newest DataInizio first, so Riga 1 is the most recent address; an empty
                // result gives an empty list.
                List<VwAnaIndirizzi> th = db.VwAnaIndirizzis.Where(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(CodDipendente)).OrderByDescending(y => y.DataInizio).ToList();
                if (th.Count != 0)
                {
                    foreach (VwAnaIndirizzi t in th)
                    {
                        AnaIndirizziGrid grd = new AnaIndirizziGrid();
                        grd.Riga = n++;
                        grd.DaDB = true;
                        grd.CodErogante = t.CodErogante;
                        grd.CodDipendente = t.CodDipendente;
                        grd.Indd = t.Indd;
                        grd.Cmre = t.Cmre;
                        grd.Pvre = t.Pvre;
                        grd.Capd = t.Capd;
                        grd.Coco = t.Coco;
                        grd.DataInizio = t.DataInizio;
                        grd.DataFine = t.DataFine;
                        grd.Blocco = t.Blocco;
                        grid.Add(grd);
                    }
                }
            }
            return grid.Cast<object>().ToList();
        }
        /// <summary>
        /// Returns the number of rows SaveChanges affected, or -1 when anything throws; the
        /// exception itself is discarded.
        /// </summary>
        public Int32 Delete(List<ZAnaIndirizzi> listDT, String ConnString)
        {
            Int32 vret = -1;
            try
            {
                using (var db = new APWCORRENTEContext(ConnString))
                {
                    // Entities that are not tracked are attached in the Deleted state, so only
                    // their key values need to match existing rows.
                    db.ZAnaIndirizzis.RemoveRange(listDT);
                    vret = db.SaveChanges();
                }
            }
            catch (Exception)
            {

            }
            return vret;
        }
        /// <summary>
        /// Writes one address as a delete followed by an insert, each in its own save, in one transaction.
        /// </summary>
        public Boolean SalvaIndirizzo(AnaIndirizziGrid indirizzo, String ConnString)
        {
            Boolean ok = true;
            List<ZAnaIndirizzi> lstIns = new List<ZAnaIndirizzi>();
            List<ZAnaIndirizzi> lstDel = new List<ZAnaIndirizzi>();
            // Cmre and Pvre are always written as empty strings, whatever the grid row holds.
            ZAnaIndirizzi indir = new ZAnaIndirizzi()
            {
                CodErogante = indirizzo.CodErogante,
                CodDipendente = indirizzo.CodDipendente,
                DataInizio = indirizzo.DataInizio,
                DataFine = indirizzo.DataFine,
                Indd = indirizzo.Indd,
                Capd = indirizzo.Capd,
                Coco = indirizzo.Coco,
                Blocco = indirizzo.Blocco,
                Cmre = String.Empty,
                Pvre = String.Empty
            };
            lstIns.Add(indir);
            // A row with DaDB false gets only an insert; a row loaded from the database also gets
            // a delete, and both lists hold the same object.
            if (indirizzo.DaDB)
                lstDel.Add(indir);
            try
            {
                // The delete and insert are separate saves in one transaction, so a failed insert
                // leaves the old record in place.
                using (var db = new APWCORRENTEContext(ConnString))
                    db.SostituisciRighe(lstDel, lstIns);
            }
            catch (Exception)
            {
                // Any exception, whether from creating the context or from the replacement,
                // becomes false, and its details are lost.
                ok = false;
            }
            return ok;
        }
        /// <summary>
        /// Works like Delete: it returns the rows affected, or -1 on any exception, and an empty
        /// list gives 0.
        /// </summary>
        public Int32 Insert(List<ZAnaIndirizzi> listDT, String ConnString)
        {
            Int32 vret = -1;
            try
            {
                using (var db = new APWCORRENTEContext(ConnString))
                {
                    db.ZAnaIndirizzis.AddRange(listDT);
                    vret = db.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return vret;
        }
    }
}
