/*
 * Maps table Z_ScaTe_Periodi, keyed by CodErogante, AnnoMese and the binary Sha in that order. EF
 * Core compares the byte-array part of the key by its content.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

[Table("Z_ScaTe_Periodi")]
[PrimaryKey(nameof(CodErogante), nameof(AnnoMese), nameof(Sha))]
public class ZScaTePeriodi
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("SHA")]
    [MaxLength(50)]
    public byte[] Sha { get; set; } = null!;
}
