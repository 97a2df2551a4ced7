using System.ComponentModel.DataAnnotations;

namespace APWEntityExt
{
    /// <summary>
    /// Classe di supporto per la griglia della tabella ZVarDP
    /// </summary>
    public class VMGrid
    {
        /// <summary>
        /// Set by the grid when the user edits the row. SalvaTabella writes only rows where this is
        /// true.
        /// </summary>
        public bool Modificata { get; set; }
        public int Riga { get; set; }
        /// <summary>
        /// Tells SalvaTabella whether to delete the old row before inserting again.
        /// </summary>
        public bool DaDB { get; set; }
        /// <summary>
        /// campo reale del DB, codice variante mensile 
        /// </summary>
        [Key]
        public int Covo { get; set; }
        /// <summary>
        /// campo reale del DB, descrizione variante mensile
        /// </summary>
        [StringLength(25)]
        public string? Devo { get; set; }
        /// <summary>
        /// campo reale del DB, valore variante mensile
        /// </summary>
        public double? ValoreVm { get; set; }
    }
}
