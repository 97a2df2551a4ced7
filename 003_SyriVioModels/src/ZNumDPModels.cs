/*
 * Maps three tables, Z_NumDP_Ela, Z_NumDP_Per and Z_NumDP_Tmp, as separate entity classes of
 * identical shape: each stores one nullable double ValoreDP per CodErogante, CodDipendente and
 * CodDP combination. Because the classes are distinct types, a row of one cannot be attached to
 * another's table; copying between tables means building a new instance of the target class with
 * the same four values.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_NumDP_Ela")]
[PrimaryKey("CodErogante", "CodDipendente", "CodDp")]
public class ZNumDpEla
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    [Column("CodDP")]
    public int CodDp { get; set; }

    [Column("ValoreDP")]
    public double? ValoreDp { get; set; }
}

[Table("Z_NumDP_Per")]
[PrimaryKey("CodErogante", "CodDipendente", "CodDp")]
public class ZNumDpPer
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    [Column("CodDP")]
    public int CodDp { get; set; }

    [Column("ValoreDP")]
    public double? ValoreDp { get; set; }
}

[Table("Z_NumDP_Tmp")]
[PrimaryKey("CodErogante", "CodDipendente", "CodDp")]
public class ZNumDpTmp
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    [Column("CodDP")]
    public int CodDp { get; set; }

    [Column("ValoreDP")]
    public double? ValoreDp { get; set; }
}
