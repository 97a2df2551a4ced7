/*
 * Maps the Z_TabCentriCosto table, keyed by CodErogante and Idcent, with a 100-character Decc, an
 * optional Turni flag, a 100-character Cfcoobb in column CFCoobb and an optional GestisciOre int.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models
{
    [PrimaryKey(nameof(CodErogante), nameof(Idcent))]
    [Table("Z_TabCentriCosto")]
    public class ZTabCentriCosto
    {
        [Key]
        public int CodErogante { get; set; }

        [Key]
        [Column("IDCent")]
        public int Idcent { get; set; }

        [StringLength(100)]
        public string Decc { get; set; }

        public bool? Turni { get; set; }

        [StringLength(100)]
        [Column("CFCoobb")]
        public string Cfcoobb { get; set; }

        public int? GestisciOre { get; set; }
    }
}
