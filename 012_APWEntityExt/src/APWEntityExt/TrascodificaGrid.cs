using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    /// <summary>
    /// Classe di supporto per la griglia della tabella di trascodifica
    /// </summary>
    public class TrascodificaGrid
    {
        /// <summary>
        /// Set by the grid when the user edits the row.
        /// </summary>
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        /// <summary>
        /// Key of a single character.
        /// </summary>
        [Key]
        [StringLength(1)]
        public string IDli { get; set; }
        [StringLength(10)]
        public string? Deli { get; set; }
    }
}
