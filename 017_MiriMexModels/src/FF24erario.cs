// FF24erario: copied from 003_SyriVioModels (SyriVio.Models), where the APWSTORICO context also names it.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "Peri", "Nuri")]
[Table("F_F24Erario")]
public partial class FF24erario
{
    /// <summary>
    /// Composite key CodErogante, Peri, Nuri, in the order of the PrimaryKey attribute; it is the
    /// same key as FF24comuni.
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Maps to column PERI. A new instance holds null here despite the non-nullable type, so the
    /// value must be assigned before the row is saved.
    /// </summary>
    [Key]
    [Column("PERI")]
    [StringLength(10)]
    public string Peri { get; set; } = null!;

    [Key]
    public short Nuri { get; set; }

    /// <summary>
    /// From here on the class has the columns of FF24comuni from CoTr to Covid, with the same types
    /// and lengths, except Core, Ravv, Varia, Acc, Saldo and Nimm.
    /// </summary>
    [StringLength(4)]
    public string? CoTr { get; set; }

    [StringLength(6)]
    public string? Rate { get; set; }

    [StringLength(7)]
    public string? Anno { get; set; }

    public double? Rite { get; set; }

    public double? ImDe { get; set; }

    public double? ImCr { get; set; }

    public double? Rest { get; set; }

    public double? Cred { get; set; }

    public double? Inte { get; set; }

    public bool? Ravve { get; set; }

    public bool? DaRavvedere { get; set; }

    public bool? ErrRavv { get; set; }

    public bool? DaRateizzare { get; set; }

    [StringLength(2)]
    public string? Covid { get; set; }
}
