/*
 * Maps rows of dbo.T_Archiviazione, each keyed by the pair Livello and Ordinamento. A row holds an
 * optional Sottolivello, the Chiave, Sottochiave, Descrizione, Titolo and Tipo texts of up to 50
 * characters, and a nullable int Colore.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_Archiviazione", Schema="dbo")]
    public class TArchiviazione
    {
        /// <summary>
        /// Livello and Ordinamento both carry [Key], so only the pair together identifies a row.
        /// </summary>
        [Key]
        public int Livello { get; set; }

        [Key]
        public int Ordinamento { get; set; }

        public int? Sottolivello { get; set; }

        [StringLength(50)]
        public string? Chiave { get; set; }

        [StringLength(50)]
        public string? Sottochiave { get; set; }

        [StringLength(50)]
        public string? Descrizione { get; set; }

        [StringLength(50)]
        public string? Titolo { get; set; }

        [StringLength(50)]
        public string? Tipo { get; set; }

        public int? Colore { get; set; }
    }
}
