/*
 * Maps dbo.T_TabGlaAssObb, keyed by a Codice string of up to three characters, with a Descri text
 * of up to 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_TabGlaAssObb", Schema="dbo")]
    public class TTabGlaAssObb
    {
        [Key]
        [StringLength(3)]
        public string Codice { get; set; } 

        [StringLength(255)]
        public string? Descri { get; set; }
    }
}
