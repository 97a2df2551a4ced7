/*
 * Maps a row of Z_SCaRi_01 for Entity Framework Core, keyed by AnnoMese, CodErogante, CoVo and
 * NuRi. Each row holds eight optional short texts and a Nota of up to 50 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_SCaRi_01")]
[PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(CoVo), nameof(NuRi))]
public class ZScaRi01
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// CoVo and NuRi are short, so their key values must stay within -32768 to 32767.
    /// </summary>
    [Key]
    public short CoVo { get; set; }

    [Key]
    public short NuRi { get; set; }

    [StringLength(2)]
    public string? DePa { get; set; }

    [StringLength(4)]
    public string? Dein { get; set; }

    [StringLength(2)]
    public string? OpP1 { get; set; }

    [StringLength(10)]
    public string? OpI1 { get; set; }

    [StringLength(2)]
    public string? Oper { get; set; }

    [StringLength(2)]
    public string? OpP2 { get; set; }

    [StringLength(10)]
    public string? OpI2 { get; set; }

    [StringLength(3)]
    public string? Istr { get; set; }

    [StringLength(50)]
    public string? Nota { get; set; }
}
