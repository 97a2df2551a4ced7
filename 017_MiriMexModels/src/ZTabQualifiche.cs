/*
 * Maps table Z_TabQualifiche for Entity Framework Core. It pairs a single-character code with an
 * optional description per erogante and month.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Tabella Qualifiche divenuta tabella scambio tra Apw+ e Extender
/// </summary>
[PrimaryKey("CodErogante", "AnnoMese", "Codice")]
[Table("Z_TabQualifiche")]
public class ZTabQualifiche
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// One character, so each erogante and month can hold at most one row per character.
    /// </summary>
    [Key]
    [StringLength(1)]
    public string Codice { get; set; } = null!;

    [StringLength(25)]
    public string? Descrizione { get; set; }
}
