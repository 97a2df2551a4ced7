/*
 * Maps the Z_AnaOreCC table, storing one nullable double per CodErogante, CodDipendente and IDCent
 * combination; a missing value reads as null, not zero.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "CodDipendente", "Idcent")]
[Table("Z_AnaOreCC")]
public class ZAnaOreCc
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    [Column("IDCent")]
    public int Idcent { get; set; }

    public double? Valore { get; set; }
}
