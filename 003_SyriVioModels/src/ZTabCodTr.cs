// ZTabCodTr: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Nuri")]
[Table("Z_TabCodTR")]
public class ZTabCodTr
{

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Nuri { get; set; }

    [StringLength(2)]
    public string? Codi { get; set; }

    [StringLength(30)]
    public string? Descri { get; set; }
}
