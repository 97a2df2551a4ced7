using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Tabella Risultati divenuta tabella scambio tra Apw+ e Extender
/// </summary>
[PrimaryKey("CodErogante", "AnnoMese", "CodDipendente", "Voce")]
[Table("Z_TabRisultati")]
public class ZTabRisultati
{
    /// <summary>
    /// One result per employee and item in each month and provider; key order is provider, month,
    /// employee, item.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// Typed short, so item numbers are limited to 32767.
    /// </summary>
    [Key]
    public short Voce { get; set; }

    /// <summary>
    /// 0=Generica, 2=Formula, 3=SOA, 4=Quoziente fisso, 5=Quoziente statico
    /// </summary>
    [StringLength(1)]
    public string? Tipo { get; set; }

    /// <summary>
    /// Descrizione del dato, solo nel caso dei prospetti contabili
    /// </summary>
    [StringLength(50)]
    public string? Desc { get; set; }

    /// <summary>
    /// Indica il risultato della formula
    /// </summary>
    [Column("RV")]
    public double? Rv { get; set; }

    /// <summary>
    /// Two-character text, not numeric.
    /// </summary>
    [StringLength(2)]
    public string? InIr { get; set; }

    /// <summary>
    /// The ST0 to ST4 values are nullable doubles, while ST5 is text up to 15 characters.
    /// </summary>
    [Column("ST0")]
    public double? St0 { get; set; }

    [Column("ST1")]
    public double? St1 { get; set; }

    [Column("ST2")]
    public double? St2 { get; set; }

    [Column("ST3")]
    public double? St3 { get; set; }

    [Column("ST4")]
    public double? St4 { get; set; }

    /// <summary>
    /// Indica se il campo è presente nei prospetti contabili
    /// </summary>
    [Column("STCe")]
    public bool? Stce { get; set; }

    /// <summary>
    /// Indica se il campo è presente nelle statistiche STA.TO.
    /// </summary>
    [Column("STBo")]
    public bool? Stbo { get; set; }

    [Column("ST5")]
    [StringLength(15)]
    public string? St5 { get; set; }
}
