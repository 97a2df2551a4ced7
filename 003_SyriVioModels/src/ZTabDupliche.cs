// ZTabDupliche: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Id")]
[Table("Z_TabDupliche")]
public class ZTabDupliche
{

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Maps to the column ID.
    /// </summary>
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(15)]
    public string? Versione { get; set; }

    [StringLength(255)]
    public string? Allegato { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }

    [StringLength(15)]
    public string? VersionePrec { get; set; }
}
