/*
 * Maps a row of Z_AnaFami for Entity Framework Core. The PrimaryKey attribute orders the key as
 * CodErogante, AnnoMese, CodDipendente, Progr, which differs from the property order below.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_AnaFami")]
[PrimaryKey(nameof(CodErogante), nameof(AnnoMese), nameof(CodDipendente), nameof(Progr))]
public class ZAnaFami
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// Progr is the only key part beyond CodDipendente, so it is what lets one CodDipendente hold
    /// several rows per CodErogante and AnnoMese.
    /// </summary>
    [Key]
    public int Progr { get; set; }

    public int? C1 { get; set; }

    public int? C2 { get; set; }

    public int? C3 { get; set; }

    [StringLength(16)]
    public string? CoFi { get; set; }

    public int? Mesi { get; set; }

    public int? Min3 { get; set; }

    public int? Perc { get; set; }

    [StringLength(5)]
    public string? Codi { get; set; }

    [StringLength(1)]
    public string? Affi { get; set; }

    public int? MesiDetraz1 { get; set; }

    public int? MesiDetraz2 { get; set; }

    public int? C4 { get; set; }
}
