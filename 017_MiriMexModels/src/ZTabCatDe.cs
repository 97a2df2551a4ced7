/*
 * Maps a row of Z_TabCatDes as an EF Core entity keyed by CodErogante, AnnoMese and Iddeco (column
 * IDDeco). It carries a single nullable text column, Deco, of up to 25 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Iddeco")]
[Table("Z_TabCatDes")]
public partial class ZTabCatDe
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
