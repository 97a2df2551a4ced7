/*
 * Reads and writes two tables for one CodErogante: descriptions in ZAusMeseDes and values in
 * ZAusMeseTabs. The load methods return every row for the CodErogante. The DeleteDesc overloads
 * remove one description by IDDeco, all descriptions for the CodErogante, or a given list, while
 * InsertDesc, DeleteValori and InsertValori apply lists. Each call opens its own context, so a
 * delete followed by an insert is two separate saves.
 */
using SyriVio.Models;
using SyriVio;
using Microsoft.EntityFrameworkCore;

namespace APWEntityExt
{

    public class AusiliariaMeseClass
    {
        public List<ZAusMeseDe> CaricaDesc(Int32 CodErogante, String ConnString)
        {
            List<ZAusMeseDe> thAM = new List<ZAusMeseDe>();
            using (var db = new SyriVio.APWCORRENTEContext(ConnString))
            {

                thAM = db.ZAusMeseDes.Where(x => x.CodErogante.Equals(CodErogante)).ToList();
            }
            return thAM;
        }
        public List<ZAusMeseTab> CaricaValori(Int32 CodErogante, String ConnString)
        {
            List<ZAusMeseTab> thAM = new List<ZAusMeseTab>();
            using (var db = new SyriVio.APWCORRENTEContext(ConnString))
            {

                thAM = db.ZAusMeseTabs.Where(x => x.CodErogante.Equals(CodErogante)).ToList();
            }
            return thAM;
        }
        /// <summary>
        /// Does nothing if no row matches. This overload and the all-rows overload let exceptions
        /// propagate, unlike the list-based methods.
        /// </summary>
        public void DeleteDesc(Int32 CodErogante, Int32 IDDeco, String ConnString)
        {

            using (var db = new SyriVio.APWCORRENTEContext(ConnString))
            {
                ZAusMeseDe? record = db.ZAusMeseDes.FirstOrDefault(x => x.CodErogante.Equals(CodErogante) && x.Iddeco.Equals(IDDeco));
                if (record != null)
                {
                    db.ZAusMeseDes.Remove(record);
                    db.SaveChanges();
                }
            }
        }
        /// <summary>
        /// Returns the rows affected, or -1 when the context or SaveChanges throws.
        /// </summary>
        public Int32 DeleteDesc(List<ZAusMeseDe> listAM, String ConnString)
        {
            Int32 vret = -1;
            try
            {
                using (var db = new APWCORRENTEContext(ConnString))
                {
                    db.ZAusMeseDes.RemoveRange(listAM);
                    vret = db.SaveChanges();
                }
            }
            catch (Exception)
            {

            }
            return vret;
        }

        /// <summary>
        /// The rows are loaded before removal, so SaveChanges runs only when at least one exists.
        /// </summary>
        public void DeleteDesc(Int32 CodErogante, String ConnString)
        {

            using (var db = new SyriVio.APWCORRENTEContext(ConnString))
            {
                List<ZAusMeseDe> lstDe = db.ZAusMeseDes.Where(x => x.CodErogante.Equals(CodErogante)).ToList();
                if (lstDe.Any())
                {
                    db.ZAusMeseDes.RemoveRange(lstDe);
                    db.SaveChanges();
                }
            }
        }

        /// <summary>
        /// Returns the rows affected, or -1 on any exception; an empty list gives 0.
        /// </summary>
        public Int32 InsertDesc(List<ZAusMeseDe> listAM, String ConnString)
        {
            Int32 vret = -1;
            try
            {
                using (var db = new APWCORRENTEContext(ConnString))
                {
                    db.ZAusMeseDes.AddRange(listAM);
                    vret = db.SaveChanges();
                }
            }
            catch (Exception)
            {

            }
            return vret;
        }
        /// <summary>
        /// Same contract as DeleteDesc with a list, applied to ZAusMeseTabs.
        /// </summary>
        public Int32 DeleteValori(List<ZAusMeseTab> listAM, String ConnString)
        {
            Int32 vret = -1;
            try
            {
                using (var db = new APWCORRENTEContext(ConnString))
                {
                    db.ZAusMeseTabs.RemoveRange(listAM);
                    vret = db.SaveChanges();
                }
            }
            catch (Exception)
            {

            }
            return vret;
        }
        /// <summary>
        /// Same contract as InsertDesc, applied to ZAusMeseTabs.
        /// </summary>
        public Int32 InsertValori(List<ZAusMeseTab> listAM, String ConnString)
        {
            Int32 vret = -1;
            try
            {
                using (var db = new APWCORRENTEContext(ConnString))
                {
                    db.ZAusMeseTabs.AddRange(listAM);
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
