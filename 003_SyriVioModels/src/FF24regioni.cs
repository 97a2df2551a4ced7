/*
 * Maps F_F24Regioni rows under the shared CodErogante, Peri and Nuri key. Its columns match
 * FF24erario, with an added two-character CoRe.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Peri", "Nuri")]
[Table("F_F24Regioni")]
public partial class FF24regioni
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("PERI")]
    [StringLength(10)]
    public string Peri { get; set; } = null!;

    /// <summary>
    /// Nuri is a short, so numbering within one CodErogante and Peri pair cannot go above 32767.
    /// </summary>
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

    public bool? Ravve { get; set; }

    public bool? DaRavvedere { get; set; }

    public bool? ErrRavv { get; set; }

    public bool? DaRateizzare { get; set; }

    [StringLength(2)]
    public string? Covid { get; set; }
}
