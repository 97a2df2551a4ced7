// ZTabIrpef: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models
{
    /// <summary>
    /// Maps one row of table Z_TabIRPEF for Entity Framework Core under the three-part key
    /// CodErogante, NuTa, Nuri, the order Find uses; the other columns are nullable doubles plus
    /// the text Desc.
    /// </summary>
    [Table("Z_TabIRPEF")]
    [PrimaryKey(nameof(CodErogante), nameof(NuTa), nameof(Nuri))]
    public class ZTabIrpef
    {
        [Key]
        public int CodErogante { get; set; }
        [Key]
        public int NuTa { get; set; }
        [Key]
        public int Nuri { get; set; }
        [Column("SCAn")]
        public double? Scan { get; set; }
        [Column("SCMe")]
        public double? Scme { get; set; }
        [Column("IMAn")]
        public double? Iman { get; set; }
        [Column("IMMe")]
        public double? Imme { get; set; }
        public double? Perc { get; set; }
        /// <summary>
        /// With no Column attribute, the column is named Desc, a SQL keyword. EF Core quotes
        /// identifiers, so the generated SQL still works.
        /// </summary>
        [StringLength(30)]
        public string Desc { get; set; }
    }
}
