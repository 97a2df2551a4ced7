/*
 * Maps rows of dbo.T_TabCasseAssistenza with the same Denomi and CoFi fields as TTabAltriEnti, but
 * keyed by an int Idcodice instead of a two-character string.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_TabCasseAssistenza", Schema="dbo")]
    public class TTabCasseAssistenza
    {
        [Key]
        [Column("IDCodice")]
        public int Idcodice { get; set; }

        [StringLength(50)]
        public string? Denomi { get; set; }

        [StringLength(16)]
        public string? CoFi { get; set; }
    }
}
