/*
 * Holds one editable grid row of presence causals: Modificata, Riga and DaDB carry grid state,
 * while the other properties mirror the PTabCauPre columns copied by the two conversion methods.
 */
using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    /// <summary>
    /// Classe di supporto per la griglia della tabella TabCausPresenze
    /// </summary>
    public class CauPreGrid
    {
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        [Key]
        public int Codi { get; set; }
        [StringLength(55)]
        public string? CodExt { get; set; }
        [StringLength(25)]
        public string? Caus { get; set; }
        public int? Vmor { get; set; }
        public int? Vmgg { get; set; }
        [StringLength(55)]
        public string? Cagg { get; set; }
        [StringLength(1)]
        public string? Ope { get; set; }
        public bool? Blocco { get; set; }
        /// <summary>
        /// Loaded as true for "X" or "1"; saved back as "X" when true, otherwise as an empty
        /// string.
        /// </summary>
        public bool? Stampa { get; set; }
        [StringLength(10)]
        public string Tipo { get; set; }
        public int? Evento { get; set; }
        public bool? Sessantesimi { get; set; }
        public bool? Preferita { get; set; }
        [StringLength(1)]
        public string? TipoCopertura { get; set; }
        [StringLength(1)]
        public string? Lavorato { get; set; }
        public bool? PreferitaWeb { get; set; }
        public bool? EsportaExcel { get; set; }
        public bool? Decrementa { get; set; }
        /// <summary>
        /// Filled by CaricaTabella from CausaleMovimentata: P, A, X or empty.
        /// </summary>
        [StringLength(1)]
        public string? Movimentata { get; set; }
    }
}
