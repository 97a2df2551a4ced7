/*
 * Maps a row of Z_ANF_Arretrati for Entity Framework Core. It is keyed by AnnoMese, CodErogante,
 * CodDipendente and Periodo, so each CodDipendente has at most one row per Periodo.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_ANF_Arretrati")]
[PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(CodDipendente), nameof(Periodo))]
public class ZAnfArretrati
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// As a key part it is required, and it allows 11 characters.
    /// </summary>
    [Key]
    [StringLength(11)]
    public string Periodo { get; set; } = null!;

    public double? Importo { get; set; }

    [StringLength(10)]
    public string? PeriodoUniemens { get; set; }

    [StringLength(255)]
    public string? InfoAggCausaliContrib { get; set; }
}
