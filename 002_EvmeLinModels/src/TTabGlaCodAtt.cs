/*
 * Maps dbo.T_TabGlaCodAtt, keyed by a two-character Codice, with a Descri text and an optional Id
 * that is not part of the key.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_TabGlaCodAtt", Schema="dbo")]
    public class TTabGlaCodAtt
    {
        [Key]
        [StringLength(2)]
        public string Codice { get; set; } 

        [StringLength(255)]
        public string? Descri { get; set; }

        [Column("ID")]
        public int? Id { get; set; }
    }
}
