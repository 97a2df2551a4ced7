/*
 * Maps a row of Z_CampiDP for Entity Framework Core, keyed by CodErogante, AnnoMese and Iddp,
 * where Iddp is stored in the column IDDP.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_CampiDP")]
[PrimaryKey(nameof(CodErogante), nameof(AnnoMese), nameof(Iddp))]
public class ZCampiDp
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDDP")]
    public int Iddp { get; set; }

    [StringLength(26)]
    public string? Deco { get; set; }

    [StringLength(1)]
    public string? Tipo { get; set; }

    /// <summary>
    /// The Column attribute maps F1 to the lowercase column f1.
    /// </summary>
    [Column("f1")]
    [StringLength(1)]
    public string? F1 { get; set; }
}
