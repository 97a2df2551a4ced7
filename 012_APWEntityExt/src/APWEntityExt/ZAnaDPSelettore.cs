/*
 * Wraps a ZAnaDp record and exposes display strings for a selector. Every property is computed
 * from Percipiente, and every setter discards the value it is given. Percipiente must be assigned
 * before any property is read. Each text property returns an empty string when the code is zero or
 * less.
 */
using APWUtility;
using System.ComponentModel.DataAnnotations;

namespace APWEntityExt {

    public class ZAnaDPSelettore {
        public SyriVio.Models.ZAnaDp Percipiente;

        public int CodDipendente { get { return Percipiente.CodDipendente; } set { } }

        [StringLength(5)]
        public string CodDipendenteF {
            // Pads the code to five digits; for example, 42 gives "00042".
            get { return Percipiente.CodDipendente > 0 ? Percipiente.CodDipendente.ToString("D5") : string.Empty; }
            set { }
        }

        [StringLength(255)]
        public string CoNoA { // Cognome Nome
            get {
                return Percipiente.CodDipendente > 0 ?
                $"{Utilità.Nz(Percipiente.Cogd, string.Empty, true)} " +
                $"{Utilità.Nz(Percipiente.Nomd, string.Empty, true)} - " +
                $"{Percipiente.CodDipendente.ToString("D5")}"
                : string.Empty;
            }
            // The empty setter discards any assignment, so the text always comes from Percipiente.
            set { }
        }

        [StringLength(255)]
        public string CoNoC {
            get {
                // Puts the code first: code 42 gives "00042 - Cogd Nomd", while CoNoA puts the
                // code last.
                return Percipiente.CodDipendente > 0 ?
                $"{Percipiente.CodDipendente.ToString("D5")} - " +
                $"{Utilità.Nz(Percipiente.Cogd, string.Empty, true)} " +
                $"{Utilità.Nz(Percipiente.Nomd, string.Empty, true)}"
                : string.Empty;
            }
            set { }
        }

        [StringLength(255)]
        public string CoNoCF {
            get {
                // Adds Cofi in front of the name, as in "Cofi - Cogd Nomd - 00042".
                return Percipiente.CodDipendente > 0 ?
                $"{Utilità.Nz(Percipiente.Cofi, string.Empty, true)} - " +
                $"{Utilità.Nz(Percipiente.Cogd, string.Empty, true)} " +
                $"{Utilità.Nz(Percipiente.Nomd, string.Empty, true)} - " +
                $"{Percipiente.CodDipendente.ToString("D5")}"
                : string.Empty;
            }
            set { }
        }
    }
}
