/*
 * Maps the Z_TabCIG table, keyed by CodErogante and Idcig, holding text codes, optional float
 * amounts, and period and authorization dates stored as 10-character strings.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models
{
    [PrimaryKey(nameof(CodErogante), nameof(Idcig))]
    [Table("Z_TabCIG")]
    public class ZTabCig
    {
        [Key]
        public int CodErogante { get; set; }

        [Key]
        [Column("IDCIG")]
        public int Idcig { get; set; }

        [StringLength(50)]
        public string Codice { get; set; }

        [StringLength(50)]
        public string Autorizzazione { get; set; }

        /// <summary>
        /// float? maps to a single-precision real column, so values keep only about seven
        /// significant digits.
        /// </summary>
        [Column("DP")]
        public float? Dp { get; set; }

        public int? NoTicket { get; set; }

        [Column("CIGCong")]
        public float? Cigcong { get; set; }

        public float? CtrAdd { get; set; }

        /// <summary>
        /// These dates are strings, so in queries they compare and sort as text, character by
        /// character, not as calendar dates.
        /// </summary>
        [StringLength(10)]
        public string PeriodoDal { get; set; }

        [StringLength(10)]
        public string PeriodoAl { get; set; }

        [StringLength(10)]
        public string DataAutorizzazione { get; set; }

        [StringLength(4)]
        public string CodCausUniemens { get; set; }

        [StringLength(4)]
        public string CodCausAdd { get; set; }
    }
}
