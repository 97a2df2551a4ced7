/*
 * Maps a row of Z_NumDP_Tmp for Entity Framework Core, with the same shape as ZNumDpEla and
 * ZNumDpPer: one optional ValoreDp per CodErogante, AnnoMese, CodDipendente and CodDp.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_NumDP_Tmp")]
[PrimaryKey(nameof(CodErogante), nameof(AnnoMese), nameof(CodDipendente), nameof(CodDp))]
public class ZNumDpTmp
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    [Column("CodDP")]
    public int CodDp { get; set; }

    [Column("ValoreDP")]
    public double? ValoreDp { get; set; }
}
