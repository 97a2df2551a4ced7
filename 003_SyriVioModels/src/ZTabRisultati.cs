/*
 * Maps Z_TabRisultati, with one row per erogante, dipendente and voce. Each row holds a
 * one-character type, a description, the RV amount, a two-character InIr code, five ST fields and
 * two flags.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_TabRisultati")]
[PrimaryKey("CodErogante", "CodDipendente", "Voce")]
public class ZTabRisultati
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    public short Voce { get; set; }

    [StringLength(1)]
    public string? Tipo { get; set; }

    [StringLength(50)]
    public string? Desc { get; set; }

    /// <summary>
    /// The database columns use upper-case names such as RV and ST0, and the attributes map them to
    /// these C# names.
    /// </summary>
    [Column("RV")]
    public double? Rv { get; set; }

    [StringLength(2)]
    public string? InIr { get; set; }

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
    /// Nullable bools map to nullable columns, so null stays distinct from false.
    /// </summary>
    [Column("STCe")]
    public bool? Stce { get; set; }

    [Column("STBo")]
    public bool? Stbo { get; set; }

    /// <summary>
    /// Unlike the other numbered ST fields, ST5 is text of up to 15 characters.
    /// </summary>
    [Column("ST5")]
    [StringLength(15)]
    public string? St5 { get; set; }
}
