/*
 * Maps rows of dbo.T_F24RavvedimentoCodici, keyed by a CodTributo string. Each row pairs that code
 * with CodTributoInteressi and CodTributoSanzioni, and all three are limited to 10 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_F24RavvedimentoCodici", Schema="dbo")]
    public class TF24ravvedimentoCodici
    {
        [Key]
        [StringLength(10)]
        public string CodTributo { get; set; } 

        [StringLength(10)]
        public string? CodTributoInteressi { get; set; }

        [StringLength(10)]
        public string? CodTributoSanzioni { get; set; }
    }
}
