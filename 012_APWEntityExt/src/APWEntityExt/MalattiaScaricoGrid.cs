/*
 * Grid row model keyed by erogante and pratica. Its Operazione can only hold one of the
 * OperatoriDPVM codes, and the setter silently rejects any other value.
 */
using SyriVio;
using SyriVio.Models;
using APWUtility;
using System.ComponentModel.DataAnnotations;

namespace APWEntityExt {

    public class MalattiaScaricoGrid {
        public bool Modificata { get; set; } = false;
        public int Riga { get; set; } = 0;
        public bool DaDB { get; set; } = false;

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int IDPratica { get; set; }

        public int? CodDipendente { get; set; }
        public string? Tipo { get; set; }
        public string? Operazione {
            get => _operazione;
            // The input is upper-cased before it is compared and before it is stored, so "d"
            // stores "D". Any other text, or null, is ignored and the previous value stays.
            set {
                if (value?.ToUpper() == OperatoriDPVM.Sostituisci || value?.ToUpper() == OperatoriDPVM.Incrementa || value?.ToUpper() == OperatoriDPVM.Decrementa) {
                    _operazione = value.ToUpper();
                }
            }
        }
        /// <summary>
        /// Starts as Sostituisci, so a row whose operation is never set successfully reports that
        /// code.
        /// </summary>
        private string? _operazione = OperatoriDPVM.Sostituisci;
        public int Codice { get; set; }
        public string? Descrizione { get; set; }
        public double Valore { get; set; }
        public bool NoExport { get; set; }
    }
}
