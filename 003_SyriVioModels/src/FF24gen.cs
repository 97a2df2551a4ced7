/*
 * Maps F_F24Gen rows, one per CodErogante and Peri pair. FF24comuni, FF24enti, FF24erario,
 * FF24inail, FF24inp and FF24regioni reuse this pair and add Nuri, so several of their rows can
 * share one row here. No navigation or foreign key links them, so related rows must be queried by
 * matching both values.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Peri")]
[Table("F_F24Gen")]
public partial class FF24gen
{
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Peri is a required key part. null! only satisfies the compiler, so a row saved without it
    /// fails.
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

    public bool? Casf { get; set; }

    /// <summary>
    /// The Tot and Sal values are stored as independent nullable doubles. Nothing in this class
    /// recomputes a Sal from the Tot columns, so they agree only if the writer keeps them so.
    /// </summary>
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

    /// <summary>
    /// CentriDiCosto is a single text column of up to 1000 characters.
    /// </summary>
    [StringLength(1000)]
    public string? CentriDiCosto { get; set; }

    public bool? Rateizzato { get; set; }
}
