/*
 * Maps Z_VarDP, with one nullable double value per erogante, dipendente and VM code; the database
 * column names spell VM and DP in upper case.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_VarDP")]
[PrimaryKey("CodErogante", "CodDipendente", "CodVm")]
public class ZVarDp
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    [Column("CodVM")]
    public int CodVm { get; set; }

    [Column("ValoreVM")]
    public double? ValoreVm { get; set; }
}
