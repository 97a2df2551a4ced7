/*
 * Maps table Z_TabTrascodifica for Entity Framework Core. It pairs a one-character code with a
 * description of up to ten characters.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Tabella linee divenuta tabella scambio tra Apw+ e Extender
/// </summary>
[PrimaryKey("CodErogante", "AnnoMese", "Idli")]
[Table("Z_TabTrascodifica")]
public class ZTabTrascodifica
{
    /// <summary>
    /// Declared first, but the PrimaryKey attribute places it second, after CodErogante.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDli")]
    [StringLength(1)]
    public string Idli { get; set; } = null!;

    [StringLength(10)]
    public string? Deli { get; set; }
}
