/*
 * Maps Z_TestiDP_Tmp, which has the same key and ValoreDP column as the Ela and Per tables, so
 * rows can be matched across all three on the same key.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_TestiDP_Tmp")]
[PrimaryKey("CodErogante", "CodDipendente", "CodDp")]
public class ZTestiDpTmp
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    [Column("CodDP")]
    public int CodDp { get; set; }

    [Column("ValoreDP")]
    [StringLength(255)]
    public string? ValoreDp { get; set; }
}
