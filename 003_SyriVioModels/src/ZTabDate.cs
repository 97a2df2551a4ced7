// ZTabDate: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Nuri")]
[Table("Z_TabDate")]
public class ZTabDate
{

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Nuri { get; set; }

    [StringLength(25)]
    public string? Descri { get; set; }

    /// <summary>
    /// The date is stored as text of up to 10 characters, so the database does no date checking or
    /// date ordering on it.
    /// </summary>
    [StringLength(10)]
    public string? Data { get; set; }
}
