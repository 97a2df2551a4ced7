/*
 * Reads rows of the VwSelezionePercipienti view for one erogante, either for a list of employee
 * codes or for a single code. Each call opens and disposes its own context, built from the
 * connection string passed to the constructor.
 */
using SyriVio;
using SyriVio.Models;
using APWUtility;
using Microsoft.EntityFrameworkCore;
using System.Data;

namespace APWEntityExt {

    public class ZAnaDPFunzioni {
        public string ConnString;

        public ZAnaDPFunzioni(string connectionString) {
            ConnString = connectionString;
        }

        public List<VwSelezionePercipienti> PercipientiDefault(int CodErogante, List<int> codiciPercipiente) {
            var listaPercipienti = new List<VwSelezionePercipienti>();
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString)) {
                // Only the erogante filter runs in the database. The code list is applied in
                // memory after the first ToList, so every row for that erogante is loaded first.
                // An empty list gives an empty result.
                listaPercipienti = ctx.VwSelezionePercipientis.Where(x => x.CodErogante.Equals(CodErogante)).ToList()
                    .Where(x => codiciPercipiente.Contains(x.CodDipendente)).ToList();
            }
            return listaPercipienti;
        }

        public List<VwSelezionePercipienti> PercipientiDefault(int CodErogante, int codicePercipiente) {
            var listaPercipienti = new List<VwSelezionePercipienti>();
            using (APWCORRENTEContext ctx = new APWCORRENTEContext(ConnString)) {
                // Both conditions go into the query, so only matching rows are read.
                listaPercipienti = ctx.VwSelezionePercipientis.Where(x => x.CodErogante.Equals(CodErogante) && x.CodDipendente.Equals(codicePercipiente)).ToList();
            }
            return listaPercipienti;
        }
    }
}
