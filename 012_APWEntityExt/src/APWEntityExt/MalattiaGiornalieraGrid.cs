/*
 * Row model for a grid of per-day entries, keyed by erogante, pratica and date, that carries the
 * editing flags Modificata, Riga and DaDB next to the mapped columns.
 */
using System.ComponentModel.DataAnnotations.Schema;
using System.ComponentModel.DataAnnotations;

namespace APWEntityExt {

    public class MalattiaGiornalieraGrid {
        public bool Modificata { get; set; } = false;
        public int Riga { get; set; } = 0;
        public bool DaDB { get; set; } = false;

        [Key]
        public int CodErogante { get; set; }

        [Key]
        public int IDPratica { get; set; }

        [Key]
        public DateOnly Data { get; set; }

        public int CodDipendente { get; set; }
        public int? TipoCoperturaGiorno { get; set; }

        /// <summary>
        /// Maps this property to the IDPraticaIniziale column, whose casing differs from the
        /// property name.
        /// </summary>
        [Column("IDPraticaIniziale")]
        public int? IdpraticaIniziale { get; set; }

        public bool Diversi { get; set; } = false;
    }
}
