/*
 * Keyless, read-only EF Core shape for a view row; among the strings only AnnoMese is declared
 * required, and RV and ST0 to ST4 arrive as nullable doubles.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations.Schema;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwTabRisultati
{
    [StringLength(6)]
    public string? MeseCompetenza { get; set; }

    /// <summary>
    /// The null! initializer only silences the compiler; EF assigns the value when it materializes
    /// a row.
    /// </summary>
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    public int CodErogante { get; set; }

    public int CodDipendente { get; set; }

    public short Voce { get; set; }

    [StringLength(1)]
    public string? Tipo { get; set; }

    /// <summary>
    /// EF brackets identifiers in the SQL it generates, so the column name Desc does not clash with
    /// the keyword.
    /// </summary>
    [StringLength(50)]
    public string? Desc { get; set; }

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

    [Column("STCe")]
    public bool? Stce { get; set; }

    [Column("STBo")]
    public bool? Stbo { get; set; }

    [Column("ST5")]
    [StringLength(15)]
    public string? St5 { get; set; }

    public int Storico { get; set; }
}
