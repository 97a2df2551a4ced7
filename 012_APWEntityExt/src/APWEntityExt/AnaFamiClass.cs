/*
 * Moves rows of the ZAnaFamis table, filtered by CodErogante and CodDipendente, between the
 * database and a fixed-size grid of AnaFamiGrid rows. CaricaFamiliari always returns 20 rows and
 * fills each one whose position matches a stored Progr, leaving the rest at defaults.
 * SalvaFamiliari takes such a list back, stages the removal of every stored row for the pair, and
 * inserts only the rows that HaAlmenoUnValore finds non-empty, renumbering Progr as it goes. Each
 * method opens and disposes its own context, and both exchange plain object lists so callers never
 * handle the entity types.
 */
using SyriVio;
using SyriVio.Models;
using APWUtility;
using Microsoft.EntityFrameworkCore;
using System.Data;

namespace APWEntityExt
{
    public class AnaFamiClass
    {
        public List<object> CaricaFamiliari(Int32 CodErogante, Int32 CodDipendente, String ConnString)
        {
            List<AnaFamiGrid> grid = new List<AnaFamiGrid>();
            using (var db = new APWCORRENTEContext(ConnString))
            {
                // The grid always has 20 rows, so a stored record with Progr above 20 is not
                // shown, and an unused position appears as a blank row.
                Int32 nrRighe = 20;
                List<ZAnaFami> th = db.ZAnaFamis.Where(x => x.CodErogante == CodErogante && x.CodDipendente == CodDipendente).ToList();
                for (Int32 i = 1; i <= nrRighe; i++)
                {
                    AnaFamiGrid grd = new AnaFamiGrid();
                    grd.Riga = i;
                    grd.DaDB = true;
                    grd.Progr = i;
                    // Labels depend only on position: row 1 is C, row 2 is F1 and every later row
                    // is F, whatever the stored data holds.
                    grd.Parentela = (i == 1 ? "C" : (i == 2 ? "F1" : "F"));
                    // A row is matched by Progr equal to its index, so a record with Progr 5 fills
                    // row 5 even when rows 3 and 4 have no record.
                    ZAnaFami? fnd = th.FirstOrDefault(x => x.Progr == i);
                    if (fnd != null)
                    {
                        // A stored flag counts as true only when it equals exactly 1; null or any
                        // other number gives false.
                        grd.C1 = (fnd.C1.GetValueOrDefault() == 1);
                        grd.C2 = (fnd.C2.GetValueOrDefault() == 1);
                        grd.C3 = (fnd.C3.GetValueOrDefault() == 1);
                        grd.C4 = (fnd.C4.GetValueOrDefault() == 1);
                        // Each value passes through Utilità.Nz with an empty-string or zero
                        // fallback, and the text results are upper-cased.
                        grd.Cofi = Utilità.Nz(fnd.CoFi, "", true).ToString().ToUpper();
                        grd.Mesi = (Int32)Utilità.Nz(fnd.Mesi, 0, true);
                        grd.Min3Anni = (Int32)Utilità.Nz(fnd.Min3, 0, true);
                        grd.PercDetraz = (Int32)Utilità.Nz(fnd.Perc, 0, true);
                        grd.ColC = Utilità.Nz(fnd.Codi, "", true).ToString().ToUpper();
                        grd.AffDet100 = Utilità.Nz(fnd.Affi, "", true).ToString().ToUpper();
                        grd.MesiDetr1 = (Int32)Utilità.Nz(fnd.MesiDetraz1, 0, true);
                        grd.MesiDetr2 = (Int32)Utilità.Nz(fnd.MesiDetraz2, 0, true);
                    }
                    grid.Add(grd);
                }
            }
            // Returned as objects; SalvaFamiliari casts them back to AnaFamiGrid, so the list
            // passed to it must hold only AnaFamiGrid items.
            return grid.Cast<object>().ToList();
        }
        public Boolean SalvaFamiliari(Int32 CodErogante, Int32 CodDipendente, List<object> ListaFamiliari, String ConnString)
        {
            Boolean esito = false;
            // An item that is not an AnaFamiGrid makes this cast throw before any database work
            // starts.
            List<AnaFamiGrid> grid = ListaFamiliari.Cast<AnaFamiGrid>().ToList();
            Int32 prog = 0;
            using (var db = new SyriVio.APWCORRENTEContext(ConnString))
            {
                //Cancella  
                IQueryable<ZAnaFami> vFamiliari = db.ZAnaFamis.Where(x => x.CodErogante == CodErogante && x.CodDipendente == CodDipendente);
                // RemoveRange only marks the rows as deleted; they are removed together with the
                // new inserts by the single SaveChanges below.
                if (vFamiliari.Any())
                {
                    db.ZAnaFamis.RemoveRange(vFamiliari);
                }
                foreach (AnaFamiGrid g in grid)
                {
                    if (HaAlmenoUnValore(g))
                    {
                        ZAnaFami record = new ZAnaFami();
                        record.CodErogante = CodErogante;
                        record.CodDipendente = CodDipendente;
                        // Progr is renumbered densely. With rows 1 and 3 filled and row 2 empty,
                        // the saved values are 1 and 2, so on the next load the data from row 3
                        // appears in row 2.
                        record.Progr = ++prog;
                        record.C1 = Convert.ToInt32(g.C1);
                        record.C2 = Convert.ToInt32(g.C2);
                        record.C3 = Convert.ToInt32(g.C3);
                        record.C4 = Convert.ToInt32(g.C4);
                        record.CoFi = g.Cofi;
                        record.Mesi = g.Mesi;
                        record.Min3 = g.Min3Anni;
                        record.Perc = g.PercDetraz;
                        record.Codi = g.ColC;
                        record.Affi = g.AffDet100;
                        record.MesiDetraz1 = g.MesiDetr1;
                        record.MesiDetraz2 = g.MesiDetr2;
                        db.ZAnaFamis.Add(record);
                    }
                    else
                    {
                        // An empty first row still uses up Progr 1, while later empty rows use
                        // nothing. With rows 1 and 2 empty and row 3 filled, prog becomes 1 at row
                        // 1, stays 1 at row 2, and row 3 is saved as 2, so it reloads as the F1
                        // row and not as the C row.
                        if (prog == 0) { prog++; }
                    }

                }
                // One call applies every staged delete and insert. If it throws, the exception
                // leaves the method and no value is returned.
                db.SaveChanges();
                esito = true;
            }
            return esito;
        }
        /// <summary>
        /// Verifica se almeno 1 campo nella riga contiene un valore non di default
        /// </summary>
        /// <param name="record">AnaFamiGrid</param>
        /// <returns>bool</returns>
        private static bool HaAlmenoUnValore(AnaFamiGrid? record)
        {
            // A null row counts as empty.
            if (record == null) return false;
            // The bookkeeping fields and the fields set by position are ignored, so a row holding
            // only its default Parentela and Progr still counts as empty.
            string[] esclusi = { "Modificata", "Riga", "DaDB", "Progr", "Parentela" };
            return typeof(AnaFamiGrid).GetProperties()
                .Where(p => !esclusi.Contains(p.Name))
                .Any(p =>
                {
                    var val = p.GetValue(record);
                    if (val == null) return false;
                    // Nullable types are unwrapped, so int? and bool? are checked the same way as
                    // int and bool.
                    Type? tipo = Nullable.GetUnderlyingType(p.PropertyType) ?? p.PropertyType;

                    // A row counts as having data if any string is non-empty, any int is non-zero
                    // or any bool is true. For example, a row whose only value is Mesi = 3 is
                    // saved, while one with all flags false, all strings empty and all numbers
                    // zero is skipped.
                    if (tipo == typeof(string))
                        return !string.IsNullOrEmpty((string)val);
                    else if (tipo == typeof(int))
                        return ((int)val) != 0;
                    else if (tipo == typeof(bool))
                        return (bool)val;
                    //Per default non consideriamo i tipi non gestiti
                    return false;
                });
        }
    }
}
