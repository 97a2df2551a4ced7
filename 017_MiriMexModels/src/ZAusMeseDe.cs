/*
 * Maps a row of Z_AusMeseDes for Entity Framework Core, keyed in the order CodErogante, AnnoMese,
 * Iddeco, with each row holding one optional Deco text of up to 25 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_AusMeseDes")]
[PrimaryKey(nameof(CodErogante), nameof(AnnoMese), nameof(Iddeco))]
public class ZAusMeseDe
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDDeco")]
    public int Iddeco { get; set; }

    [StringLength(25)]
    public string? Deco { get; set; }
}
