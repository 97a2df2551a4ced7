/*
 * Reads the RsComuniQ rows from APWGENContext for one Versione and maps each to a ComuniListaGrid
 * for display, sorted by Comune. Rows are numbered from 1 and marked DaDB, and nothing here writes
 * back.
 */
using SyriVio.Models;
using EvmeLin;
using EvmeLin.Models;
using APWUtility;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace APWEntityExt
{
    /// <summary>
    /// Grid row for one commune entry. The loader sets DaDB but leaves Modificata false.
    /// </summary>
    public class ComuniListaGrid
    {
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        [StringLength(4)]
        public string Codice { get; set; }
        [StringLength(60)]
        public string Comune { get; set; }
        [StringLength(4)]
        public string Provincia { get; set; }
        [StringLength(5)]
        public string Cap { get; set; }
        [StringLength(255)]
        public string CodReg { get; set; }
        [StringLength(255)]
        public string Aliquota { get; set; }
        [StringLength(60)]
        public string Comune1 { get; set; }
        [StringLength(60)]
        public string Comune2 { get; set; }
    }

    public class ComuniListaClass
    {
        public List<object> CaricaTabella(string Versione, string ConnString)
        {
            List<ComuniListaGrid> L = [];

            using var ctx = new APWGENContext(ConnString);
            int RigaNr = 1;

            // Rows with an empty Versione are included alongside the requested one, so an entry
            // stored under both yields two grid rows.
            List<RsComuniQ> ERec = ctx.RsComuniQs.Where(x => x.Versione.Equals(Versione) || x.Versione.Equals(string.Empty)).OrderBy(x => x.Comune).ToList();

            foreach (RsComuniQ R in ERec)
            {
                ComuniListaGrid I = new ComuniListaGrid
                {
                    Riga = RigaNr++,
                    DaDB = true,
                    Codice = R.Codice,
                    Comune = ((string)Utilità.Nz(R.Comune, "", true)).ToString(),
                    Provincia = ((string)Utilità.Nz(R.Provincia, "", true)).ToString(),
                    Cap = ((string)Utilità.Nz(R.Cap, "", true)).ToString(),
                    CodReg = ((string)Utilità.Nz(R.Codreg, "", true)).ToString(),
                    Aliquota = R.Multialiq == "NO" ? R.Aliquota.ToString() : "MULTI",
                    Comune1 = ((string)Utilità.Nz(R.Comune1, "", true)).ToString(),
                    Comune2 = ((string)Utilità.Nz(R.Comune2, "", true)).ToString()
                };
                L.Add(I);
                
            }

            return L.Cast<object>().ToList();
        }
    }
}
