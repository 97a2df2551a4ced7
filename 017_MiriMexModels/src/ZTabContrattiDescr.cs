/*
 * Maps Z_TabContrattiDescr rows to an EF Core entity keyed by AnnoMese, CodErogante and IdRiga,
 * with an optional Codice, a free description and CodCcnl.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("AnnoMese", "CodErogante", "IdRiga")]
[Table("Z_TabContrattiDescr")]
public class ZTabContrattiDescr
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int IdRiga { get; set; }

    [StringLength(10)]
    public string? Codice { get; set; }

    [StringLength(50)]
    public string? DescrizioneLibera { get; set; }

    /// <summary>
    /// Column keeps the upper-case, underscored stored name COD_CCNL, while the property is
    /// CodCcnl.
    /// </summary>
    [Column("COD_CCNL")]
    [StringLength(6)]
    public string? CodCcnl { get; set; }
}
