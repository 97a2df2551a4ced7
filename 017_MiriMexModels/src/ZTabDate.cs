/*
 * Maps Z_TabDate rows to an EF Core entity that pairs a Descri label with a Data value, keyed by
 * CodErogante, AnnoMese and Nuri.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Nuri")]
[Table("Z_TabDate")]
public class ZTabDate
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Nuri { get; set; }

    [StringLength(25)]
    public string? Descri { get; set; }

    /// <summary>
    /// Data is held as text of up to 10 characters, and nothing in this mapping parses or checks
    /// it.
    /// </summary>
    [StringLength(10)]
    public string? Data { get; set; }
}
