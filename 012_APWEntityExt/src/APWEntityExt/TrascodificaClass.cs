using SyriVio;
using SyriVio.Models;
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace APWEntityExt
{
    /// <summary>
    /// Loads, inserts and deletes the code translations of one provider.
    /// </summary>
    public class TrascodificaClass
    {
        /// <summary>
        /// Carica la griglia con le trascodifiche
        /// </summary>
        /// <returns>elenco trascodifiche</returns>
        public List<ZTabTrascodifica> CaricaTabella(int CodErogante, string ConnString)
        {
            List<ZTabTrascodifica> lista = new List<ZTabTrascodifica>();
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
            {
                lista = ctx.ZTabTrascodificas.Where(x => x.CodErogante.Equals(CodErogante)).ToList();
            }

            return lista;
        }
        /// <summary>
        /// cancella il record dal DB
        /// </summary>
        /// <param name="listDT">elenco record da cancellare</param>
        /// <param name="ConnString">stringa di connessione</param>
        /// <returns>esito 1 ok, -1 errore</returns>
        public int Delete(List<ZTabTrascodifica> listDT, string ConnString)
        {
            int esito = -1;
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    // Entities are marked deleted by their key values.
                    ctx.ZTabTrascodificas.RemoveRange(listDT);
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
        public int Insert(List<ZTabTrascodifica> listDT, string ConnString)
        {
            int esito = -1;
            try
            {
                using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString))
                {
                    // Every row is inserted as it is, with no filter. A key that already exists
                    // makes this throw and the method return -1.
                    ctx.ZTabTrascodificas.AddRange(listDT);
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
