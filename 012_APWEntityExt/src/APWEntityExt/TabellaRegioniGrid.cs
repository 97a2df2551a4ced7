using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    /// <summary>
    /// Classe di supporto per la griglia della tabella TabRegioni
    /// </summary>
    public class TabellaRegioniGrid
    {
        /// <summary>
        /// Set by the grid when the user edits the row.
        /// </summary>
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        public bool DaDB { get; set; }
        /// <summary>
        /// Region key. CoRe holds a two-character code.
        /// </summary>
        [Key]
        public int IDReg { get; set; }
        [StringLength(20)]
        public string? DeRe { get; set; }
        [StringLength(2)]
        public string? CoRe { get; set; }
    }
}
