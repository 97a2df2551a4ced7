using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    /// <summary>
    /// Classe di supporto per la griglia della tabella TabellaDate
    /// </summary>
    public class TDGrid
    {
        /// <summary>
        /// Set by the grid when the user edits the row.
        /// </summary>
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        /// <summary>
        /// Row number within one provider's date table.
        /// </summary>
        [Key]
        public short Nuri { get; set; }
        [StringLength(25)]
        public string? Descri { get; set; }
        [StringLength(10)]
        public string? Data { get; set; }
    }
}
