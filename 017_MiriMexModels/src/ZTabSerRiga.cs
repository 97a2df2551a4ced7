using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Tabella elementi righe divenuta tabella scambio tra Apw+ e Extender
/// </summary>
[PrimaryKey("CodErogante", "AnnoMese", "Idri")]
[Table("Z_TabSerRiga")]
public class ZTabSerRiga
{
    /// <summary>
    /// One description per row id in each month and provider.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDRi")]
    public int Idri { get; set; }

    [StringLength(25)]
    public string? Deri { get; set; }
}
