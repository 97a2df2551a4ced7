/*
 * Maps Z_SCaTe and Z_SCaRi as keyed Entity Framework Core entities and declares three keyless
 * shapes. ZScaTe holds one row per CodErogante and Covo, and ZScaRi holds numbered rows per
 * CodErogante, CoVo and NuRi, all as short values. ZScaRiRighe repeats every ZScaRi column and
 * adds a binary SHA column, while ZScaRiPeriodi and ZScaTePeriodi carry only CodErogante and SHA.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// With NuRi last in the key, (1, 5, 1) and (1, 5, 2) are two rows under the same CodErogante and
/// CoVo; short keys range from -32768 to 32767.
/// </summary>
[PrimaryKey("CodErogante", "CoVo", "NuRi")]
[Table("Z_SCaRi")]
public class ZScaRi
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short CoVo { get; set; }

    [Key]
    public short NuRi { get; set; }

    [StringLength(2)]
    public string? DePa { get; set; }

    [StringLength(4)]
    public string? Dein { get; set; }

    [StringLength(2)]
    public string? OpP1 { get; set; }

    [StringLength(10)]
    public string? OpI1 { get; set; }

    [StringLength(2)]
    public string? Oper { get; set; }

    [StringLength(2)]
    public string? OpP2 { get; set; }

    [StringLength(10)]
    public string? OpI2 { get; set; }

    [StringLength(3)]
    public string? Istr { get; set; }

    [StringLength(50)]
    public string? Nota { get; set; }
}

/// <summary>
/// Keyless types can be read by queries but are not tracked, so EF Core cannot insert, update or
/// delete them through SaveChanges; with no Table attribute, the source they map to is not set by
/// these annotations.
/// </summary>
[Keyless]
public class ZScaRiPeriodi
{
    public int CodErogante { get; set; }

    /// <summary>
    /// MaxLength(8000) maps the byte array to a bounded binary column rather than an unbounded one.
    /// </summary>
    [Column("SHA")]
    [MaxLength(8000)]
    public byte[]? Sha { get; set; }
}

[Keyless]
public class ZScaRiRighe
{
    public int CodErogante { get; set; }

    public short CoVo { get; set; }

    public short NuRi { get; set; }

    [StringLength(2)]
    public string? DePa { get; set; }

    [StringLength(4)]
    public string? Dein { get; set; }

    [StringLength(2)]
    public string? OpP1 { get; set; }

    [StringLength(10)]
    public string? OpI1 { get; set; }

    [StringLength(2)]
    public string? Oper { get; set; }

    [StringLength(2)]
    public string? OpP2 { get; set; }

    [StringLength(10)]
    public string? OpI2 { get; set; }

    [StringLength(3)]
    public string? Istr { get; set; }

    [StringLength(50)]
    public string? Nota { get; set; }

    [Column("SHA")]
    [MaxLength(8000)]
    public byte[]? Sha { get; set; }
}

[PrimaryKey("CodErogante", "Covo")]
[Table("Z_SCaTe")]
public class ZScaTe
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Covo { get; set; }

    [StringLength(25)]
    public string? Devo { get; set; }

    [StringLength(1)]
    public string? Tipo { get; set; }

    [Column("INPS")]
    [StringLength(1)]
    public string? Inps { get; set; }

    [Column("IRPE")]
    [StringLength(1)]
    public string? Irpe { get; set; }

    [Column("TFRA")]
    [StringLength(1)]
    public string? Tfra { get; set; }

    [StringLength(1)]
    public string? D201 { get; set; }

    [StringLength(1)]
    public string? D202 { get; set; }

    [StringLength(1)]
    public string? D203 { get; set; }

    [StringLength(1)]
    public string? D204 { get; set; }

    [StringLength(1)]
    public string? D205 { get; set; }

    [StringLength(1)]
    public string? D206 { get; set; }

    [StringLength(1)]
    public string? D207 { get; set; }

    [StringLength(1)]
    public string? D208 { get; set; }

    [StringLength(1)]
    public string? D209 { get; set; }

    [StringLength(1)]
    public string? D210 { get; set; }

    public int? Qual { get; set; }

    public int? Inib { get; set; }

    public bool? Stdc { get; set; }

    public bool? Prot { get; set; }

    [Column("STCe")]
    public bool? Stce { get; set; }

    [Column("STBo")]
    public bool? Stbo { get; set; }

    /// <summary>
    /// smalldatetime stores only minute precision and covers a narrower range than DateTime, so
    /// seconds are dropped and out-of-range values fail on save.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Modificata { get; set; }

    [StringLength(25)]
    public string? Utente { get; set; }

    [Column("T_Modifica")]
    public byte? TModifica { get; set; }

    public short? Origine { get; set; }

    [StringLength(255)]
    public string? Protezione { get; set; }

    [StringLength(1000)]
    public string? Annotazioni { get; set; }

    /// <summary>
    /// ntext is a deprecated SQL Server large-text type, and no length limit is declared for it
    /// here.
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? Istruzioni { get; set; }

    public bool? NoSum { get; set; }

    /// <summary>
    /// Unicode(false) maps Totalizzatori to a non-Unicode varchar(10) column, so characters outside
    /// the column's code page may not be kept.
    /// </summary>
    [StringLength(10)]
    [Unicode(false)]
    public string? Totalizzatori { get; set; }
}

[Keyless]
public class ZScaTePeriodi
{
    public int CodErogante { get; set; }

    [Column("SHA")]
    [MaxLength(8000)]
    public byte[]? Sha { get; set; }
}
