// FF24enti: copied from 003_SyriVioModels (SyriVio.Models), where the APWSTORICO context also names it.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "Peri", "Nuri")]
[Table("F_F24Enti")]
public partial class FF24enti
{
    /// <summary>
    /// Same composite key as FF24comuni and FF24erario, in the order CodErogante, Peri, Nuri given
    /// by the PrimaryKey attribute.
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// This key part must be assigned before saving; the null! initializer leaves it null on a new
    /// instance.
    /// </summary>
    [Key]
    [Column("PERI")]
    [StringLength(10)]
    public string Peri { get; set; } = null!;

    [Key]
    public short Nuri { get; set; }

    [StringLength(5)]
    public string? CoSe { get; set; }

    [StringLength(4)]
    public string? CaCo { get; set; }

    [StringLength(10)]
    public string? CoPo { get; set; }

    [StringLength(7)]
    public string? Peda { get; set; }

    [StringLength(7)]
    public string? Peal { get; set; }

    public double? ImDe { get; set; }

    public double? ImCr { get; set; }
}
