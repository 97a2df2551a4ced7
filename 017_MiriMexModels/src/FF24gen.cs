/*
 * Maps rows of the F_F24Gen table as an Entity Framework Core entity, one row per combination of
 * AnnoMese, CodErogante and Peri. Every column apart from those three key columns is nullable, so
 * a row can be stored with only its key set. EF Core uses the StringLength limits as column
 * maximum lengths, and validation checks values against them.
 */
using Microsoft.EntityFrameworkCore;

using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

[Table("F_F24Gen")]
[PrimaryKey("AnnoMese", "CodErogante", "Peri")]
public partial class FF24gen
{
    /// <summary>
    /// The PrimaryKey attribute on the class sets the composite key order to AnnoMese, CodErogante,
    /// Peri, and the Key attributes mark the same three properties. The null! initializer only
    /// silences the nullable warning, so a new instance holds null here until the key is assigned.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// The property is Peri in code but the column is PERI; NuCc, Cfcob, CodId, Idbanca,
    /// Idoperazione and Sia below are mapped to their own column names through Column in the same
    /// way.
    /// </summary>
    [Key]
    [Column("PERI")]
    [StringLength(10)]
    public string Peri { get; set; } = null!;

    [StringLength(3)]
    public string? Cods { get; set; }

    [StringLength(40)]
    public string? Azcr { get; set; }

    [StringLength(40)]
    public string? Azdi { get; set; }

    [StringLength(2)]
    public string? Azpr { get; set; }

    [StringLength(5)]
    public string? Azco { get; set; }

    [StringLength(5)]
    public string? Azca { get; set; }

    [StringLength(10)]
    public string? DaVe { get; set; }

    [Column("NuCC")]
    [StringLength(30)]
    public string? NuCc { get; set; }

    [StringLength(3)]
    public string? CoUf { get; set; }

    [StringLength(11)]
    public string? CoAt { get; set; }

    [StringLength(4)]
    public string? CoEn { get; set; }

    [StringLength(100)]
    public string? Firm { get; set; }

    /// <summary>
    /// A nullable bool has three states, so null here means no value was stored, which is not the
    /// same as false.
    /// </summary>
    public bool? Casf { get; set; }

    public double? TotA { get; set; }

    public double? TotB { get; set; }

    public double? SalA { get; set; }

    public double? TotC { get; set; }

    public double? TotD { get; set; }

    public double? SalC { get; set; }

    public double? TotE { get; set; }

    public double? TotF { get; set; }

    public double? SalE { get; set; }

    public double? TotG { get; set; }

    public double? TotH { get; set; }

    public double? SalG { get; set; }

    public double? TotI { get; set; }

    public double? TotL { get; set; }

    public double? SalI { get; set; }

    public double? TotM { get; set; }

    public double? TotN { get; set; }

    public double? SalM { get; set; }

    public double? Sald { get; set; }

    public bool? Euro { get; set; }

    public double? Detra { get; set; }

    [Column("CFCob")]
    [StringLength(16)]
    public string? Cfcob { get; set; }

    [Column("CodID")]
    [StringLength(2)]
    public string? CodId { get; set; }

    [Column("IDBanca")]
    public int? Idbanca { get; set; }

    [Column("IDOperazione")]
    [StringLength(20)]
    public string? Idoperazione { get; set; }

    [Column("SIA")]
    [StringLength(16)]
    public string? Sia { get; set; }

    [StringLength(30)]
    public string? Veic { get; set; }

    public bool? Ravvedimento { get; set; }

    [StringLength(1000)]
    public string? CentriDiCosto { get; set; }

    public bool? Rateizzato { get; set; }
}
