/*
 * Maps the F_F24INPS table as an EF Core entity keyed like F_F24INAIL: the F_F24Gen key columns
 * plus the short Nuri, which separates rows that share one F_F24Gen key.
 */
using Microsoft.EntityFrameworkCore;

using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

[Table("F_F24INPS")]
[PrimaryKey("AnnoMese", "CodErogante", "Peri", "Nuri")]
public partial class FF24inp
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("PERI")]
    [StringLength(10)]
    public string Peri { get; set; } = null!;

    [Key]
    public short Nuri { get; set; }

    /// <summary>
    /// CoSe allows 4 characters here but 5 in the F_F24INAIL entity.
    /// </summary>
    [StringLength(4)]
    public string? CoSe { get; set; }

    [StringLength(4)]
    public string? CaCo { get; set; }

    [StringLength(50)]
    public string? Main { get; set; }

    [StringLength(7)]
    public string? Peda { get; set; }

    [StringLength(7)]
    public string? Peal { get; set; }

    /// <summary>
    /// ImDe and ImCr are separate nullable columns, so a row may hold either value, both or
    /// neither.
    /// </summary>
    public double? ImDe { get; set; }

    public double? ImCr { get; set; }

    public bool? DaRateizzare { get; set; }
}
