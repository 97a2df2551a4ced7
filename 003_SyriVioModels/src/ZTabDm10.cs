// ZTabDm10: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Maps a row of table Z_TabDM10 for Entity Framework Core under a three-part key; the PrimaryKey
/// attribute fixes its order, so Find takes (codErogante, codice, nuri).
/// </summary>
[PrimaryKey("CodErogante", "Codice", "Nuri")]
[Table("Z_TabDM10")]
public class ZTabDm10
{

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Codice { get; set; }

    [Key]
    public short Nuri { get; set; }

    [StringLength(20)]
    public string? Descri { get; set; }

    [StringLength(4)]
    public string? Codi { get; set; }

    [StringLength(1)]
    public string? Stam { get; set; }

    /// <summary>
    /// C# float is single precision, with about 7 significant digits, so 0.1f reads as
    /// 0.100000001490116 once widened to double.
    /// </summary>
    public float? Aliq { get; set; }

    [Column("DP1")]
    public short? Dp1 { get; set; }

    [Column("DP2")]
    public short? Dp2 { get; set; }

    [Column("DP3")]
    public short? Dp3 { get; set; }

    [Column("DP4")]
    public short? Dp4 { get; set; }

    public int? Emens { get; set; }
}
