/*
 * Maps a row of Z_CampiPer for Entity Framework Core, keyed by CodErogante, AnnoMese and Idcampo,
 * with each row holding an optional Iddp value; the class declares no navigation property.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_CampiPer")]
[PrimaryKey(nameof(CodErogante), nameof(AnnoMese), nameof(Idcampo))]
public class ZCampiPer
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDCampo")]
    public int Idcampo { get; set; }

    [Column("IDDP")]
    public int? Iddp { get; set; }
}
