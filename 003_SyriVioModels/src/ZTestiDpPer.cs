/*
 * Maps Z_TestiDP_Per, which has the same layout as Z_TestiDP_Ela: a key of erogante, dipendente
 * and CodDP, plus one optional ValoreDP text of up to 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "CodDipendente", "CodDp")]
[Table("Z_TestiDP_Per")]
public class ZTestiDpPer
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
