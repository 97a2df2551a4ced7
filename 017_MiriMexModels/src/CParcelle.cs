// CParcelle: copied from 003_SyriVioModels (SyriVio.Models), where the APWSTORICO context also names it.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

[Table("C_Parcelle")]
public partial class CParcelle
{
    /// <summary>
    /// Primary key, mapped to column IDParcella. IDErogante and IDPercipiente below are plain
    /// nullable ints with no navigation declared.
    /// </summary>
    [Key]
    [Column("IDParcella")]
    public int Idparcella { get; set; }

    [Column("IDErogante")]
    public int? Iderogante { get; set; }

    [Column("IDPercipiente")]
    public int? Idpercipiente { get; set; }

    /// <summary>
    /// Properties without a Column attribute, like Causale, map to columns named after the
    /// property.
    /// </summary>
    [StringLength(4)]
    public string? Causale { get; set; }

    [Column("NumeFP")]
    [StringLength(10)]
    public string? NumeFp { get; set; }

    /// <summary>
    /// Stored as text of at most 10 characters rather than a date type, so comparing or ordering by
    /// it compares strings; DataPagamento below has the same form.
    /// </summary>
    [Column("DataFP")]
    [StringLength(10)]
    public string? DataFp { get; set; }

    [StringLength(4)]
    public string? Anno770 { get; set; }

    [Column("AnnoCER")]
    [StringLength(4)]
    public string? AnnoCer { get; set; }

    /// <summary>
    /// All amounts from here on are nullable double, so a missing value reads as null, not zero.
    /// </summary>
    public double? Lordo { get; set; }

    public double? NonSogg { get; set; }

    public double? Previd { get; set; }

    public double? Spese { get; set; }

    public double? Provv { get; set; }

    public double? Imponibile { get; set; }

    public double? Aliquota { get; set; }

    public double? Ritenuta { get; set; }

    public double? Contributi { get; set; }

    public short? Tipo { get; set; }

    [StringLength(40)]
    public string? Rags { get; set; }

    [StringLength(10)]
    public string? DataPagamento { get; set; }

    public double? ContributiErog { get; set; }

    [Column("CodiceCU")]
    [StringLength(10)]
    public string? CodiceCu { get; set; }
}
