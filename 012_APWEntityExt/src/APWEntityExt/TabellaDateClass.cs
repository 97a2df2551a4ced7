using SyriVio;
using SyriVio.Models;
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;
using System.Net.Mail;

namespace APWEntityExt
{
    /// <summary>
    /// Loads, inserts and deletes the date table rows of one provider.
    /// </summary>
    public class TabellaDateClass
    {
        /// <summary>
        /// Carica la griglia con le date
        /// </summary>
        /// <returns>elenco date</returns>
        public List<ZTabDate> CaricaTabella(int CodErogante, string ConnString)
        {
            List<ZTabDate> lista = new List<ZTabDate>();
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
            {
                // Returns every date row of the provider. The list is empty when there are none.
                lista = ctx.ZTabDates.Where(x => x.CodErogante.Equals(CodErogante)).ToList();
            }

            return lista;
        }
        /// <summary>
        /// Carica la griglia con le date
        /// </summary>
        /// <returns>elenco date</returns>
        public ZTabDate CaricaTabella(int CodErogante, short Nuri, string ConnString)
        {
            List<ZTabDate> lista = new List<ZTabDate>();
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
            {
                // Filters on provider and Nuri, and keeps only the first match if there are
                // several.
                lista = ctx.ZTabDates.Where(x => x.CodErogante.Equals(CodErogante) && x.Nuri.Equals(Nuri)).ToList();
            }
            if (lista.Any())
            {
                return lista[0];
            }

            // Null when no row matches, so callers must check the result.
            return null;
        }

        /// <summary>
        /// cancella il record dal DB
        /// </summary>
        /// <param name="listDT">elenco record da cancellare</param>
        /// <param name="ConnString">stringa di connessione</param>
        /// <returns>esito 1 ok, -1 errore</returns>
        public int Delete(List<ZTabDate> listDT, string ConnString)
        {
            int esito = -1;
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    // Entities are marked deleted by their key values.
                    ctx.ZTabDates.RemoveRange(listDT);
                    // Number of rows affected, or -1 after any exception.
                    esito = ctx.SaveChanges();
                }
            }
            catch (Exception es)
            {

            }
            return esito;
        }
        /// <summary>
        /// salva il record sul DB
        /// </summary>
        /// <param name="listDT">elenco record da salvare</param>
        /// <param name="ConnString">stringa di connessione</param>
        /// <returns>esito operazione, 1 ok, -1 errore</returns>
        public int Insert(List<ZTabDate> listDT, string ConnString)
        {
            int esito = -1;
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    // Skips a row only when both Data and Descri are exactly empty strings. A null
                    // counts as different from empty, so such rows are still inserted.
                    ctx.ZTabDates.AddRange(listDT.Where(x=> x.Data != string.Empty || x.Descri != string.Empty));
                    // The count covers the filtered rows only. If every row is filtered out, it is
                    // 0.
                    esito = ctx.SaveChanges();

                }
            }
            catch (Exception es)
            {

            }
            return esito;
        }

    }
}
