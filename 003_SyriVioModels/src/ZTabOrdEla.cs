// ZTabOrdEla: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Nuri")]
[Table("Z_TabOrdEla")]
public class ZTabOrdEla
{

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Nuri { get; set; }

    /// <summary>
    /// Up to three short level values per row. Any of them may be null.
    /// </summary>
    public short? Liv1 { get; set; }

    public short? Liv2 { get; set; }

    public short? Liv3 { get; set; }

    /// <summary>
    /// Single-character flags. Null is allowed alongside any stored character.
    /// </summary>
    [StringLength(1)]
    public string? Dett { get; set; }

    [StringLength(1)]
    public string? Cres { get; set; }
}
