/*
 * Maps rows of dbo.T_F24ComuniParametri, keyed by IDDP. Each row links a required DP number to
 * CodComune and CodComuneDefault, each up to 10 characters, and to a CodTributo of up to 4
 * characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_F24ComuniParametri", Schema="dbo")]
    public class TF24ComuniParametri
    {
        [Key]
        [Column("IDDP")]
        public int IDDP { get; set; }

        public int DP { get; set; }

        [StringLength(10)]
        public string? CodComune { get; set; }

        [StringLength(10)]
        public string? CodComuneDefault { get; set; }

        [StringLength(4)]
        public string? CodTributo { get; set; }
    }
}
