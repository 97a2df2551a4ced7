/*
 * Maps rows of dbo.T_Sedi_INPS, keyed by a four-character CodiceSede. Each row has a CodiceSede2
 * of up to six characters, a Localita text and a two-character Provincia.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Table("T_Sedi_INPS", Schema="dbo")]
    public class TSediInp
    {
        [Key]
        [StringLength(4)]
        public string CodiceSede { get; set; } 

        [StringLength(6)]
        public string? CodiceSede2 { get; set; }

        [StringLength(60)]
        public string? Localita { get; set; }

        [StringLength(2)]
        public string? Provincia { get; set; }
    }
}
