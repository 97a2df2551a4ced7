/*
 * Maps F_F24INAIL rows under the shared CodErogante, Peri and Nuri key. Each row holds short code
 * strings and nullable ImDe and ImCr amounts.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Peri", "Nuri")]
[Table("F_F24INAIL")]
public partial class FF24inail
{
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

    /// <summary>
    /// The column is named PoCC but the property is PoCc, so raw SQL must use the column name.
    /// </summary>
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
