/*
 * Maps dbo.T_TabEmensCodAtt, a table keyed by a two-character string Codice, with a Descri text of
 * up to 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_TabEmensCodAtt", Schema="dbo")]
    public class TTabEmensCodAtt
    {
        [Key]
        [StringLength(2)]
        public string Codice { get; set; } 

        [StringLength(255)]
        public string? Descri { get; set; }
    }
}
