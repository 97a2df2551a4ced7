/*
 * Maps two Entity Framework Core entities onto the tables named in their Table attributes.
 * ZAusMeseDe holds one short text per CodErogante and Iddeco pair, while ZAusMeseTab holds a
 * single wide row per CodErogante with four short text slots and fifty-five numeric slots. No
 * navigation properties link the two classes, so any pairing between them is made by queries that
 * match on CodErogante.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// The class-level PrimaryKey attribute sets the composite key and its column order, CodErogante
/// then Iddeco; a row (1, 3) is distinct from (2, 3), while a second (1, 3) is rejected as a
/// duplicate key.
/// </summary>
[PrimaryKey("CodErogante", "Iddeco")]
[Table("Z_AusMeseDes")]
public class ZAusMeseDe
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDDeco")]
    public int Iddeco { get; set; }

    [StringLength(25)]
    public string? Deco { get; set; }
}

/// <summary>
/// With no PrimaryKey attribute, the single Key makes CodErogante the whole key, so the table holds
/// at most one row per CodErogante value.
/// </summary>
[Table("Z_AusMeseTab")]
public class ZAusMeseTab
{
    [Key]
    public int CodErogante { get; set; }

    [StringLength(25)]
    public string? Desp { get; set; }

    [StringLength(10)]
    public string? Dat1 { get; set; }

    [StringLength(10)]
    public string? Dat2 { get; set; }

    [StringLength(10)]
    public string? Dat3 { get; set; }

    [StringLength(10)]
    public string? Dat4 { get; set; }

    /// <summary>
    /// Every numeric slot is nullable, so an unset column reads back as null rather than 0.
    /// </summary>
    public double? Num1 { get; set; }

    public double? Num2 { get; set; }

    public double? Num3 { get; set; }

    public double? Num4 { get; set; }

    public double? Num5 { get; set; }

    public double? Num6 { get; set; }

    public double? Num7 { get; set; }

    public double? Num8 { get; set; }

    public double? Num9 { get; set; }

    public double? Num10 { get; set; }

    public double? Num11 { get; set; }

    public double? Num12 { get; set; }

    public double? Num13 { get; set; }

    public double? Num14 { get; set; }

    public double? Num15 { get; set; }

    public double? Num16 { get; set; }

    public double? Num17 { get; set; }

    public double? Num18 { get; set; }

    public double? Num19 { get; set; }

    public double? Num20 { get; set; }

    public double? Num21 { get; set; }

    public double? Num22 { get; set; }

    public double? Num23 { get; set; }

    public double? Num24 { get; set; }

    public double? Num25 { get; set; }

    public double? Num26 { get; set; }

    public double? Num27 { get; set; }

    public double? Num28 { get; set; }

    public double? Num29 { get; set; }

    public double? Num30 { get; set; }

    public double? Num31 { get; set; }

    public double? Num32 { get; set; }

    public double? Num33 { get; set; }

    public double? Num34 { get; set; }

    public double? Num35 { get; set; }

    public double? Num36 { get; set; }

    public double? Num37 { get; set; }

    public double? Num38 { get; set; }

    public double? Num39 { get; set; }

    public double? Num40 { get; set; }

    public double? Num41 { get; set; }

    public double? Num42 { get; set; }

    public double? Num43 { get; set; }

    public double? Num44 { get; set; }

    public double? Num45 { get; set; }

    public double? Num46 { get; set; }

    public double? Num47 { get; set; }

    public double? Num48 { get; set; }

    public double? Num49 { get; set; }

    public double? Num50 { get; set; }

    public double? Num51 { get; set; }

    public double? Num52 { get; set; }

    public double? Num53 { get; set; }

    public double? Num54 { get; set; }

    public double? Num55 { get; set; }
}
