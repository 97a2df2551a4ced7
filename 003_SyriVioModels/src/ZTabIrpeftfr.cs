// ZTabIrpeftfr: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models
{
    /// <summary>
    /// There is one row per entity, period and Mese. The key order is fixed by [PrimaryKey].
    /// </summary>
    [Table("Z_TabIRPEFTFR")]
    [PrimaryKey(nameof(CodErogante), nameof(Mese))]
    public class ZTabIrpeftfr
    {
        [Key]
        public int CodErogante { get; set; }
        [Key]
        public int Mese { get; set; }
        /// <summary>
        /// Both values are stored as real, single precision. Null means no value has been stored.
        /// </summary>
        [Column("RIDU")]
        public float? Ridu { get; set; }
        [Column("COEF")]
        public float? Coef { get; set; }
    }
}
