/*
 * Loads the ZTabMansioni rows of one CodErogante into TMGrid rows and writes edited rows back.
 * CaricaTabella marks each loaded row DaDB, and the caller sets Modificata on the rows it changes.
 * SalvaTabella turns the flagged rows back into entities. It deletes the ones that came from the
 * database and then inserts all of them, in one transaction. Delete and Insert are standalone
 * helpers that each do one save and report a row count.
 */
using SyriVio;
using SyriVio.Models;
using Microsoft.EntityFrameworkCore;
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace APWEntityExt
{
    /// <summary>
    /// Grid row shape. Modificata and DaDB are the flags SalvaTabella reads to decide what to
    /// write. Riga is only a display position and is never mapped back to the entity.
    /// </summary>
    public class TMGrid
    {
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        [Key]
        public int IDMans { get; set; }
        [StringLength(255)]
        public string? DeMa { get; set; }
        [StringLength(3)]
        public string? CodEnpals { get; set; }
        [StringLength(20)]
        public string? Categoria { get; set; }
        [StringLength(5)]
        public string? Livello { get; set; }
        public float? Minimo { get; set; }
        [StringLength(150)]
        public string? DescENPALS { get; set; }
        [StringLength(6)]
        public string? COD_Livello { get; set; }
    }

    public class MansioniClass
    {
        /// <summary>
        /// Returns the rows boxed as object. SalvaTabella casts them back to TMGrid, so the list
        /// passed to it must hold only TMGrid items. An erogante with no stored rows yields an
        /// empty list.
        /// </summary>
        public List<object> CaricaTabella(int CodErogante, string ConnString)
        {
            List<TMGrid> listaDati = new List<TMGrid>();

            using (APWCORRENTEContext dc = new APWCORRENTEContext(ConnString))
            {
                var item = dc.ZTabMansionis.Where(x => x.CodErogante.Equals(CodErogante)).ToList();

                int row = 1;

                foreach (var riga in item)
                {
                    TMGrid itemOut = new TMGrid();
                    // Riga numbers the rows 1, 2, 3… in the order the query returned them.
                    itemOut.Riga = row++;
                    itemOut.DaDB = true;
                    itemOut.IDMans = riga.Idmans;
                    itemOut.DeMa = riga.DeMa;
                    itemOut.CodEnpals = riga.CodEnpals;
                    itemOut.Categoria = riga.Categoria;
                    itemOut.Livello = riga.Livello;
                    itemOut.Minimo = riga.Minimo;
                    itemOut.DescENPALS = riga.DescEnpals;
                    itemOut.COD_Livello = riga.CodLivello;

                    listaDati.Add(itemOut);
                }
            }

            return listaDati.Cast<object>().ToList();
        }
        /// <summary>
        /// Removes the given entities, matched by key, in one save. Returns the count SaveChanges
        /// reports, or -1 if any exception is thrown; the exception is not passed on.
        /// </summary>
        public Int32 Delete(List<ZTabMansioni> listDT, string ConnString)
        {
            Int32 dtReturn = -1;
            try
            {
                using (APWCORRENTEContext dc = new APWCORRENTEContext(ConnString))
                {
                    dc.ZTabMansionis.RemoveRange(listDT);
                    dtReturn = dc.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return dtReturn;
        }

        /// <summary>
        /// Same pattern as Delete: inserts all given entities in one save and returns the affected
        /// count, or -1 on any exception.
        /// </summary>
        public Int32 Insert(List<ZTabMansioni> listDT, string ConnString)
        {
            Int32 dtReturn = -1;
            try
            {
                using (APWCORRENTEContext dc = new APWCORRENTEContext(ConnString))
                {
                    dc.ZTabMansionis.AddRange(listDT);
                    dtReturn = dc.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return dtReturn;
        }

        /// <summary>
        /// Returns true when the replace succeeds and false when the database step throws. The cast
        /// to TMGrid runs outside the try, so a list holding other item types throws to the caller
        /// instead.
        /// </summary>
        public Boolean SalvaTabella(int codErogante, List<object> listaDati, string ConnString)
        {
            Boolean dtReturn = true;

            List<ZTabMansioni> ListaDaElaborare = new List<ZTabMansioni>();
            List<ZTabMansioni> ListaDaEliminare = new List<ZTabMansioni>();

            // Rows not marked Modificata are skipped entirely, so unedited rows stay in the table
            // as they are.
            var listaDaCon = listaDati.Cast<TMGrid>().ToList().Where(x => x.Modificata == true);

            foreach (var item in listaDaCon)
            {
                ZTabMansioni itemDaElaborare = new ZTabMansioni()
                {
                    CodErogante = codErogante,
                    Idmans = item.IDMans,
                    DeMa = item.DeMa,
                    CodEnpals = item.CodEnpals,
                    Categoria = item.Categoria,
                    Livello = item.Livello,
                    Minimo = item.Minimo,
                    DescEnpals = item.DescENPALS,
                    CodLivello = item.COD_Livello
                };

                ListaDaElaborare.Add(itemDaElaborare);

                // A row loaded from the database is deleted first and then reinserted with its
                // edited values. A new row is only inserted.
                if (item.DaDB == true)
                {
                    // The same instance goes in both lists; the two operations use separate
                    // saves, so tracking does not clash.
                    ListaDaEliminare.Add(itemDaElaborare);
                }
            }

            // Delete and insert run as separate saves inside one transaction: if the insert
            // fails after a successful delete, both are rolled back and false is returned.
            try
            {
                using (APWCORRENTEContext dc = new APWCORRENTEContext(ConnString))
                    dc.SostituisciRighe(ListaDaEliminare, ListaDaElaborare);
            }
            catch (Exception)
            {
                dtReturn = false;
            }

            return dtReturn;
        }
    }
}
