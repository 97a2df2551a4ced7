/*
 * Maps table Z_TabPersonaliProt for Entity Framework Core. It has the same key-only shape as the
 * preferences table.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

[PrimaryKey("AnnoMese", "CodErogante", "Idtab")]
[Table("Z_TabPersonaliProt")]
public class ZTabPersonaliProt
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    /// <summary>
    /// Short, like Idtab below.
    /// </summary>
    [Key]
    public short CodErogante { get; set; }

    [Key]
    [Column("IDTab")]
    public short Idtab { get; set; }
}
