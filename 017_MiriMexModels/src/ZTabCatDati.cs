/*
 * Maps rows of Z_TabCatDati as an EF Core entity whose identity spans eight columns: CodErogante,
 * AnnoMese, the one-character codes Qudi and Lidi, and the short values Deta, Aeta, Danz and Aanz.
 * Each row carries forty nullable double values, Im01 to Im40, and a nullable bool Protetta. There
 * is no behaviour beyond the mapping attributes.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Qudi", "Lidi", "Deta", "Aeta", "Danz", "Aanz")]
[Table("Z_TabCatDati")]
public partial class ZTabCatDati
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Qudi and Lidi are key parts, so they cannot be null. An empty string is a key value distinct
    /// from any one-character value.
    /// </summary>
    [Key]
    [StringLength(1)]
    public string Qudi { get; set; } = null!;

    [Key]
    [StringLength(1)]
    public string Lidi { get; set; } = null!;

    /// <summary>
    /// The short key properties hold -32768 to 32767. Casting a larger int wraps silently in an
    /// unchecked context: (short)40000 becomes -25536.
    /// </summary>
    [Key]
    public short Deta { get; set; }

    [Key]
    public short Aeta { get; set; }

    [Key]
    public short Danz { get; set; }

    [Key]
    public short Aanz { get; set; }

    /// <summary>
    /// The IM columns map to uppercase names. Each double? keeps null distinct from 0.0.
    /// Enumerable.Sum over these values skips nulls, and values such as 0.1 are not stored exactly.
    /// </summary>
    [Column("IM01")]
    public double? Im01 { get; set; }

    [Column("IM02")]
    public double? Im02 { get; set; }

    [Column("IM03")]
    public double? Im03 { get; set; }

    [Column("IM04")]
    public double? Im04 { get; set; }

    [Column("IM05")]
    public double? Im05 { get; set; }

    [Column("IM06")]
    public double? Im06 { get; set; }

    [Column("IM07")]
    public double? Im07 { get; set; }

    [Column("IM08")]
    public double? Im08 { get; set; }

    [Column("IM09")]
    public double? Im09 { get; set; }

    [Column("IM10")]
    public double? Im10 { get; set; }

    [Column("IM11")]
    public double? Im11 { get; set; }

    [Column("IM12")]
    public double? Im12 { get; set; }

    [Column("IM13")]
    public double? Im13 { get; set; }

    [Column("IM14")]
    public double? Im14 { get; set; }

    [Column("IM15")]
    public double? Im15 { get; set; }

    [Column("IM16")]
    public double? Im16 { get; set; }

    [Column("IM17")]
    public double? Im17 { get; set; }

    [Column("IM18")]
    public double? Im18 { get; set; }

    [Column("IM19")]
    public double? Im19 { get; set; }

    [Column("IM20")]
    public double? Im20 { get; set; }

    [Column("IM21")]
    public double? Im21 { get; set; }

    [Column("IM22")]
    public double? Im22 { get; set; }

    [Column("IM23")]
    public double? Im23 { get; set; }

    [Column("IM24")]
    public double? Im24 { get; set; }

    [Column("IM25")]
    public double? Im25 { get; set; }

    [Column("IM26")]
    public double? Im26 { get; set; }

    [Column("IM27")]
    public double? Im27 { get; set; }

    [Column("IM28")]
    public double? Im28 { get; set; }

    [Column("IM29")]
    public double? Im29 { get; set; }

    [Column("IM30")]
    public double? Im30 { get; set; }

    [Column("IM31")]
    public double? Im31 { get; set; }

    [Column("IM32")]
    public double? Im32 { get; set; }

    [Column("IM33")]
    public double? Im33 { get; set; }

    [Column("IM34")]
    public double? Im34 { get; set; }

    [Column("IM35")]
    public double? Im35 { get; set; }

    [Column("IM36")]
    public double? Im36 { get; set; }

    [Column("IM37")]
    public double? Im37 { get; set; }

    [Column("IM38")]
    public double? Im38 { get; set; }

    [Column("IM39")]
    public double? Im39 { get; set; }

    [Column("IM40")]
    public double? Im40 { get; set; }

    /// <summary>
    /// Protetta has three states. A filter Protetta == false excludes rows where it is null, not
    /// only rows where it is true.
    /// </summary>
    public bool? Protetta { get; set; }
}
