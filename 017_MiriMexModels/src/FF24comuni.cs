// FF24comuni: copied from 003_SyriVioModels (SyriVio.Models), where the APWSTORICO context also names it.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "Peri", "Nuri")]
[Table("F_F24Comuni")]
public partial class FF24comuni
{
    /// <summary>
    /// The class's PrimaryKey attribute fixes the composite key order as CodErogante, Peri, Nuri; a
    /// row is unique only by all three together.
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// The null! initializer only silences the nullable warning, so a new instance holds null in
    /// this key part until Peri is set, and it must be set before saving.
    /// </summary>
    [Key]
    [Column("PERI")]
    [StringLength(10)]
    public string Peri { get; set; } = null!;

    [Key]
    public short Nuri { get; set; }

    [StringLength(4)]
    public string? Core { get; set; }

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

    /// <summary>
    /// Ravv, Varia, Acc and Saldo are nullable text columns of one character each.
    /// </summary>
    [StringLength(1)]
    public string? Ravv { get; set; }

    [StringLength(1)]
    public string? Varia { get; set; }

    [StringLength(1)]
    public string? Acc { get; set; }

    [StringLength(1)]
    public string? Saldo { get; set; }

    public float? Nimm { get; set; }

    public double? Inte { get; set; }

    public bool? Ravve { get; set; }

    public bool? DaRavvedere { get; set; }

    public bool? ErrRavv { get; set; }

    public bool? DaRateizzare { get; set; }

    [StringLength(2)]
    public string? Covid { get; set; }
}
