/*
 * Loads the ZTabProspContabili rows of one CodErogante into grid rows and saves edits back.
 * CaricaTabella returns the stored rows marked DaDB, or a single blank row when there are none.
 * SalvaTabella builds entities from the edited rows and from a separate list the caller passes for
 * deletion, then deletes and inserts them through SostituisciRighe. Delete and Insert are
 * standalone helpers that each do one save.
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
    public class ProspContabiliGrid
    {
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        [Key]
        public int IDProspetto { get; set; }
        [StringLength(30)]
        public string? DescProspetto { get; set; }
    }

    public class ProspContabiliClass
    {
        public List<object> CaricaTabella(int CodErogante, string ConnString)
        {
            List<ProspContabiliGrid> listaDati = new List<ProspContabiliGrid>();

            using (APWCORRENTEContext dc = new APWCORRENTEContext(ConnString))
            {
                var item = dc.ZTabProspContabilis.Where(x => x.CodErogante.Equals(CodErogante)).ToList();

                int row = 1;

                if (item.Count > 0)
                {
                    foreach (var riga in item)
                    {
                        ProspContabiliGrid itemOut = new ProspContabiliGrid();
                        // Riga numbers the rows from 1 in query order.
                        itemOut.Riga = row++;
                        itemOut.DaDB = true;
                        itemOut.IDProspetto = riga.Idprospetto;
                        itemOut.DescProspetto = riga.DescProspetto;
                        listaDati.Add(itemOut);
                    }
                }
                else
                {
                    // With no stored rows, one placeholder row with IDProspetto 0 is returned.
                    // DaDB and Modificata stay false, so it is written only if the caller marks it
                    // edited, and then it is only inserted.
                    ProspContabiliGrid itemOut = new ProspContabiliGrid();
                    itemOut.Riga = row++;
                    itemOut.IDProspetto = 0;                    
                    listaDati.Add(itemOut);
                }
            }

            return listaDati.Cast<object>().ToList();
        }

        /// <summary>
        /// Removes the entities in one save. Returns the count SaveChanges reports, or -1 after any
        /// exception, which is not rethrown.
        /// </summary>
        public Int32 Delete(List<ZTabProspContabili> listDT, string ConnString)
        {
            Int32 dtReturn = -1;
            try
            {
                using (APWCORRENTEContext dc = new APWCORRENTEContext(ConnString))
                {
                    dc.ZTabProspContabilis.RemoveRange(listDT);
                    dtReturn = dc.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return dtReturn;
        }

        /// <summary>
        /// Inserts the entities in one save, with the same return rule as Delete.
        /// </summary>
        public Int32 Insert(List<ZTabProspContabili> listDT, string ConnString)
        {
            Int32 dtReturn = -1;
            try
            {
                using (APWCORRENTEContext dc = new APWCORRENTEContext(ConnString))
                {
                    dc.ZTabProspContabilis.AddRange(listDT);
                    dtReturn = dc.SaveChanges();
                }
            }
            catch (Exception)
            {
            }
            return dtReturn;
        }

        /// <summary>
        /// Returns false only when the database step throws. The casts of both lists to
        /// ProspContabiliGrid run outside the try and throw to the caller.
        /// </summary>
        public Boolean SalvaTabella(int codErogante, List<object> listaDati, List<object> listaDatiDaEliminare, string ConnString)
        {
            Boolean dtReturn = true;

            List<ZTabProspContabili> ListaDaElaborare = new List<ZTabProspContabili>();
            List<ZTabProspContabili> ListaDaEliminare = new List<ZTabProspContabili>();

            var listaDaCon = listaDati.Cast<ProspContabiliGrid>().ToList().Where(x => x.Modificata == true);

            foreach (var item in listaDaCon)
            {
                ZTabProspContabili itemDaElaborare = new ZTabProspContabili()
                {
                    CodErogante = codErogante,
                    Idprospetto = item.IDProspetto,
                    DescProspetto = item.DescProspetto                    
                };

                ListaDaElaborare.Add(itemDaElaborare);

                // Stored rows that were edited are deleted and reinserted with their new values.
                // New rows are only inserted.
                if (item.DaDB == true)
                {
                    ListaDaEliminare.Add(itemDaElaborare);
                }
            }

            // Rows in this list are only deleted. Each entity is rebuilt from its grid row so the
            // delete can match by key without loading the row first.
            var listaDaCon1 = listaDatiDaEliminare.Cast<ProspContabiliGrid>().ToList();

            foreach (var item in listaDaCon1)
            {
                ZTabProspContabili itemDaElaborare = new ZTabProspContabili()
                {
                    CodErogante = codErogante,
                    Idprospetto = item.IDProspetto,
                    DescProspetto = item.DescProspetto
                };

                ListaDaEliminare.Add(itemDaElaborare);
            }

            // Delete runs first so re-inserted keys do not collide; the two steps share one
            // transaction, so a failed insert rolls the delete back.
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
