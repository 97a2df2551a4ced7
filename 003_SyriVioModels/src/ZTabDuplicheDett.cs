// ZTabDuplicheDett: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Id", "Nuri")]
[Table("Z_TabDuplicheDett")]
public class ZTabDuplicheDett
{

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [Key]
    public int Nuri { get; set; }

    public int? Tabella { get; set; }

    /// <summary>
    /// D1/A1 and D2/A2 are paired text fields of up to five characters each, and no format is
    /// enforced on them.
    /// </summary>
    [StringLength(5)]
    public string? D1 { get; set; }

    [StringLength(5)]
    public string? A1 { get; set; }

    [StringLength(5)]
    public string? D2 { get; set; }

    [StringLength(5)]
    public string? A2 { get; set; }

    public int? No { get; set; }

    public int? Protette { get; set; }
}
