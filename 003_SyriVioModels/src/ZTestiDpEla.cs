/*
 * Maps Z_TestiDP_Ela, with one optional text value of up to 255 characters per erogante,
 * dipendente and DP code; ZTestiDpPer and ZTestiDpTmp share this shape.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_TestiDP_Ela")]
[PrimaryKey("CodErogante", "CodDipendente", "CodDp")]
public class ZTestiDpEla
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
