/*
 * Maps Z_TabCodTR rows to an EF Core entity holding a nullable two-character Codi and a Descri of
 * up to 30 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

/// <summary>
/// The key order starts with CodErogante, not declaration order, and the caller must supply all
/// three parts.
/// </summary>
[PrimaryKey("CodErogante", "AnnoMese", "Nuri")]
[Table("Z_TabCodTR")]
public class ZTabCodTr
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Nuri { get; set; }

    [StringLength(2)]
    public string? Codi { get; set; }

    [StringLength(30)]
    public string? Descri { get; set; }
}
