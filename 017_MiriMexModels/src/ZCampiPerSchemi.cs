/*
 * Maps a row of Z_CampiPerSchemi for Entity Framework Core, one row per AnnoMese, CodErogante and
 * Idschema in the same order as the properties. Descrizione and Note are optional texts of up to
 * 255 characters each.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_CampiPerSchemi")]
[PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(Idschema))]
public class ZCampiPerSchemi
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDSchema")]
    public int Idschema { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }

    [StringLength(255)]
    public string? Note { get; set; }
}
