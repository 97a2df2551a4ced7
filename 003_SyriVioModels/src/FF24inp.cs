/*
 * Maps F_F24INPS rows under the shared CodErogante, Peri and Nuri key. The class is named FF24inp
 * while the table is F_F24INPS, so raw SQL must use the table name.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Peri", "Nuri")]
[Table("F_F24INPS")]
public partial class FF24inp
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("PERI")]
    [StringLength(10)]
    public string Peri { get; set; } = null!;

    [Key]
    public short Nuri { get; set; }

    [StringLength(4)]
    public string? CoSe { get; set; }

    [StringLength(4)]
    public string? CaCo { get; set; }

    [StringLength(50)]
    public string? Main { get; set; }

    [StringLength(7)]
    public string? Peda { get; set; }

    [StringLength(7)]
    public string? Peal { get; set; }

    public double? ImDe { get; set; }

    public double? ImCr { get; set; }

    /// <summary>
    /// DaRateizzare is a nullable bool, so null is a third state separate from false.
    /// </summary>
    public bool? DaRateizzare { get; set; }
}
