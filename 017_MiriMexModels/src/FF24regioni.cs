/*
 * Maps the F_F24Regioni table as an EF Core entity with the same four-part key as F_F24INPS and
 * F_F24INAIL. Its rows also group under an F_F24Gen key through AnnoMese, CodErogante and Peri and
 * are numbered within that group by Nuri.
 */
using Microsoft.EntityFrameworkCore;

using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

[Table("F_F24Regioni")]
[PrimaryKey("AnnoMese", "CodErogante", "Peri", "Nuri")]
public partial class FF24regioni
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

    [StringLength(2)]
    public string? CoRe { get; set; }

    [StringLength(4)]
    public string? CoTr { get; set; }

    [StringLength(6)]
    public string? Rate { get; set; }

    [StringLength(7)]
    public string? Anno { get; set; }

    public double? Rite { get; set; }

    public double? ImDe { get; set; }

    public double? ImCr { get; set; }

    public double? Rest { get; set; }

    public double? Cred { get; set; }

    public double? Inte { get; set; }

    /// <summary>
    /// Ravve, DaRavvedere, ErrRavv and DaRateizzare are independent nullable flags, and nothing in
    /// this class keeps them consistent with one another.
    /// </summary>
    public bool? Ravve { get; set; }

    public bool? DaRavvedere { get; set; }

    public bool? ErrRavv { get; set; }

    public bool? DaRateizzare { get; set; }
}
