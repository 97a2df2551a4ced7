/*
 * Maps rows of dbo.T_ANFTabelle. Each row is identified by an Idtabella number together with an
 * Anno string and carries an optional NumTabella, a Descrizione and an ntext Note.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_ANFTabelle", Schema="dbo")]
    public class TAnftabelle
    {
        /// <summary>
        /// Idtabella and Anno both carry [Key], so neither value alone identifies a row.
        /// </summary>
        [Key]
        [Column("IDTabella")]
        public int Idtabella { get; set; }

        [Key]
        [StringLength(50)]
        public string Anno { get; set; } 

        [StringLength(10)]
        public string? NumTabella { get; set; }

        [StringLength(255)]
        public string? Descrizione { get; set; }

        /// <summary>
        /// Because Note is stored as ntext, it has no length cap here, unlike the other text
        /// fields.
        /// </summary>
        [Column(TypeName="ntext")]
        public string? Note { get; set; }
    }
}
