// ZTabContrattiDescr: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "IdRiga")]
[Table("Z_TabContrattiDescr")]
public class ZTabContrattiDescr
{

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int IdRiga { get; set; }

    [StringLength(10)]
    public string? Codice { get; set; }

    [StringLength(50)]
    public string? DescrizioneLibera { get; set; }

    /// <summary>
    /// Maps to the column COD_CCNL. Renaming the property leaves the database column unchanged.
    /// </summary>
    [Column("COD_CCNL")]
    [StringLength(6)]
    public string? CodCcnl { get; set; }
}
