/*
 * Loads all CoRegioni rows from the database reached by the given connection string, with no
 * filtering.
 */
using SyriVio;
using SyriVio.Models;
using EvmeLin;
using EvmeLin.Models;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace APWEntityExt
{
    public class TabellaRegioniClass
    {
        /// <summary>
        /// Carica la griglia con le regioni
        /// </summary>
        /// <returns>elenco regioni</returns>
        public List<CoRegioni> CaricaTabella(string ConnString)
        {
            List<CoRegioni> lista = new List<CoRegioni>();
            using (APWGENContext ctx = new APWGENContext(ConnString))
            {
                // ToList runs the query while the context is still open, so the list outlives the
                // context's disposal.
                lista = ctx.CoRegionis.ToList();
            }

            return lista;
        }

    }
}
