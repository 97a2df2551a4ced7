/*
 * Maps the F_F24INAIL table as an EF Core entity whose key repeats the three F_F24Gen key columns
 * with the same types and lengths and adds the short Nuri. Several rows can therefore share one
 * F_F24Gen key and are told apart by Nuri, though no navigation property links the two classes.
 */
using Microsoft.EntityFrameworkCore;

using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

[Table("F_F24INAIL")]
[PrimaryKey("AnnoMese", "CodErogante", "Peri", "Nuri")]
public partial class FF24inail
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("PERI")]
    [StringLength(10)]
    public string Peri { get; set; } = null!;

    [Key]
    public short Nuri { get; set; }

    [StringLength(5)]
    public string? CoSe { get; set; }

    [StringLength(8)]
    public string? PoNu { get; set; }

    [Column("PoCC")]
    [StringLength(2)]
    public string? PoCc { get; set; }

    [StringLength(6)]
    public string? Nume { get; set; }

    [StringLength(2)]
    public string? Caus { get; set; }

    public double? ImDe { get; set; }

    public double? ImCr { get; set; }
}
