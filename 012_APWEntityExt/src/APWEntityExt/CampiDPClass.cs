/*
 * Reads and writes ZCampiDps rows for one CodErogante. The two CaricaTabella overloads return
 * either all of its rows or only those whose Iddp is in a given list. Delete and Insert each apply
 * a list in one SaveChanges and return the affected count, or -1 on any exception.
 */
using SyriVio;
using SyriVio.Models;
using APWUtility;

namespace APWEntityExt
{
    public class CampiDPClass
    {
        public List<ZCampiDp> CaricaTabella(Int32 CodErogante, String ConnString)
        {
            List<ZCampiDp> grid = new List<ZCampiDp>();
            using (var db = new SyriVio.APWCORRENTEContext(ConnString))
            {
                grid = db.ZCampiDps.Where(x => x.CodErogante.Equals(CodErogante)).ToList();
            }
            return grid;
        }
        public List<ZCampiDp> CaricaTabella(Int32 CodErogante, List<Int32> ElencoDP, String ConnString)
        {
            List<ZCampiDp> grid = new List<ZCampiDp>();
            using (var db = new SyriVio.APWCORRENTEContext(ConnString))
            {
                // The Iddp filter runs in memory after every row for the CodErogante has been
                // loaded; an empty ElencoDP gives an empty list.
                grid = db.ZCampiDps.Where(x => x.CodErogante.Equals(CodErogante)).ToList();
                grid = grid.Where(x => ElencoDP.Contains(x.Iddp)).ToList();
            }
            return grid;
        }
        public Int32 Delete(List<ZCampiDp> listDT, String ConnString)
        {
            Int32 vret = -1;
            try
            {
                using (var db = new SyriVio.APWCORRENTEContext(ConnString))
                {
                    db.ZCampiDps.RemoveRange(listDT);
                    vret = db.SaveChanges();
                }
            }
            catch (Exception)
            {

            }
            return vret;
        }
        public Int32 Insert(List<ZCampiDp> listDT, String ConnString)
        {
            Int32 vret = -1;
            try
            {
                using (var db = new SyriVio.APWCORRENTEContext(ConnString))
                {
                    // Only rows whose Deco equals String.Empty are skipped; a null Deco passes
                    // this filter.
                    db.ZCampiDps.AddRange(listDT.Where(x => x.Deco != String.Empty));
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
