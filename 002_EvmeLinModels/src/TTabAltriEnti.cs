/*
 * Maps rows of dbo.T_TabAltriEnti, keyed by a two-character string Idcodice stored in the IDCodice
 * column. Each row has a Denomi text and a CoFi of up to 16 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_TabAltriEnti", Schema="dbo")]
    public class TTabAltriEnti
    {
        [Key]
        [Column("IDCodice")]
        [StringLength(2)]
        public string Idcodice { get; set; } 

        [StringLength(50)]
        public string? Denomi { get; set; }

        [StringLength(16)]
        public string? CoFi { get; set; }
    }
}
