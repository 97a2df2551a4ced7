/*
 * Loads and saves the ZTabCodTr rows of one CodErogante through APWCORRENTEContext, converting
 * between entity rows and TCodiciTRGrid grid rows. CaricaTabella hands the grid a List<object>.
 * SalvaTabella takes that same list back, casts it to TCodiciTRGrid, keeps the rows flagged
 * Modificata and passes delete and add lists to SostituisciRighe. Delete and Insert write a list
 * directly and report the SaveChanges count. Every method opens and disposes its own context from
 * the connection string, so nothing is kept between calls.
 */
using SyriVio;
using SyriVio.Models;
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace APWEntityExt
{
    /// <summary>
    /// Grid row for one code. DaDB marks rows loaded from the database, which SalvaTabella deletes
    /// before reinserting, and Modificata marks the rows it saves at all.
    /// </summary>
    public class TCodiciTRGrid
    {
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        [Key]
        public short Nuri { get; set; }
        [StringLength(2)]
        public string Codi { get; set; }
        [StringLength(30)]
        public string Descri { get; set; }

    }
    public class CodiciTRClass
    {
        public List<object> CaricaTabella(int CodErogante, string ConnString)
        {
            List<TCodiciTRGrid> L = [];
            using APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString);
            int RigaNr = 1;

            List<ZTabCodTr> ERec = ctx.ZTabCodTrs.Where(x => x.CodErogante.Equals(CodErogante)).ToList();
            // With no stored rows, 60 blank rows numbered 1 to 60 are returned with DaDB false, so
            // saving them only inserts.
            if (ERec.Count == 0)
            {
                for (short x = 1; x <= 60; x++)
                {
                    TCodiciTRGrid I = new TCodiciTRGrid();
                    I.Riga = x;
                    I.Nuri = x;
                    I.Codi = string.Empty;
                    I.Descri = string.Empty;
                    L.Add(I);
                }
            }
            else
            {
                foreach (ZTabCodTr R in ERec)
                {
                    TCodiciTRGrid I = new TCodiciTRGrid();
                    // Riga counts from 1 in query order and is independent of Nuri.
                    I.Riga = RigaNr++;
                    I.DaDB = true;
                    I.Nuri = R.Nuri;
                    I.Codi = R.Codi;
                    I.Descri = R.Descri;
                    L.Add(I);
                }
            }
            // The elements are TCodiciTRGrid boxed as object, and SalvaTabella relies on casting
            // them back.
            return L.Cast<object>().ToList();
        }

        /// <summary>
        /// Removes the given entities in one save. RemoveRange attaches them, so they must carry
        /// their keys. Returns the affected row count, or -1 when any exception is caught and
        /// discarded.
        /// </summary>
        public int Delete(List<ZTabCodTr> listDT, string ConnString)
        {
            int retInt = -1;
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    ctx.ZTabCodTrs.RemoveRange(listDT);
                    retInt = ctx.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return retInt;
        }
        /// <summary>
        /// Adds the given entities in one save and returns the affected row count, or -1 on any
        /// caught exception.
        /// </summary>
        public int Insert(List<ZTabCodTr> listDT, string ConnString)
        {
            int retInt = -1;
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    ctx.ZTabCodTrs.AddRange(listDT);
                    retInt = ctx.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return retInt;
        }

        /// <summary>
        /// Replaces changed rows by deleting and then reinserting them, each step in its own save,
        /// both in one transaction. If the insert fails after the delete succeeds, the deleted rows
        /// come back. Unmodified rows are not touched.
        /// </summary>
        public bool SalvaTabella(int codErogante, List<object> listaDati, string ConnString)
        {
            bool retVal = true;
            List<ZTabCodTr> aggiungi = new List<ZTabCodTr>();
            List<ZTabCodTr> elimina = new List<ZTabCodTr>();
            // The cast runs outside the try block, so an element that is not a TCodiciTRGrid
            // throws InvalidCastException to the caller instead of returning false.
            List<TCodiciTRGrid> L = listaDati.Cast<TCodiciTRGrid>().ToList();
            var result = L.Where(x => x.Modificata);
            foreach (TCodiciTRGrid I in result)
            {
                ZTabCodTr D = new ZTabCodTr
                {
                    CodErogante = codErogante,
                    Nuri = I.Nuri,
                    Codi = I.Codi,
                    Descri = I.Descri,
                };
                aggiungi.Add(D);
                if (I.DaDB)
                {
                    // The same instance goes into both lists. It is deleted in one save and
                    // added in another, so it is a new entity there.
                    elimina.Add(D);
                }
            }

            // With no flagged rows both lists are empty and SostituisciRighe is still called. Any
            // exception it raises becomes a false result.
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                    ctx.SostituisciRighe(elimina, aggiungi);
            }
            catch (Exception)
            {
                retVal = false;
            }

            return retVal;
        }


    }
}
