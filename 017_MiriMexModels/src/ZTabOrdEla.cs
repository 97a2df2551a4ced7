/*
 * Maps one row of Z_TabOrdEla, keyed by CodErogante, AnnoMese and Nuri. Here Nuri is a short,
 * while ZTabO1m declares its Nuri as int.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Nuri")]
[Table("Z_TabOrdEla")]
public class ZTabOrdEla
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Nuri { get; set; }

    public short? Liv1 { get; set; }

    public short? Liv2 { get; set; }

    public short? Liv3 { get; set; }

    /// <summary>
    /// Single-character columns that allow null.
    /// </summary>
    [StringLength(1)]
    public string? Dett { get; set; }

    [StringLength(1)]
    public string? Cres { get; set; }
}
