/*
 * Maps a row of Z_CampiPerVM for Entity Framework Core. It has the same shape and key order as
 * ZCampiPer but its own table, so the two are stored and queried independently.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_CampiPerVM")]
[PrimaryKey(nameof(CodErogante), nameof(AnnoMese), nameof(Idcampo))]
public class ZCampiPerVm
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
