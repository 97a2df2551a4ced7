using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Tabella Periodi divenuta tabella scambio tra Apw+ e Extender
/// </summary>
[PrimaryKey("AnnoMese", "CodErogante", "Sha")]
[Table("Z_TabPersonaliEx_Periodi")]
public class ZTabPersonaliExPeriodi
{
    /// <summary>
    /// Only key columns exist, so a row just records that a SHA value is present for a month and
    /// provider; updates are deletes plus inserts.
    /// </summary>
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
