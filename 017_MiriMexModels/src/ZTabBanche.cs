/*
 * Maps a row of Z_TabBanche as an EF Core entity keyed by CodErogante, AnnoMese and Id. It carries
 * nullable text columns Azcr through Azca, thirty-two numbered S columns and a nullable int
 * Predefinita. The properties hold values only; all storage rules come from the attributes.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Id")]
[Table("Z_TabBanche")]
public partial class ZTabBanche
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// EF Core does not generate values by convention for a part of a composite key, so callers
    /// must assign Id themselves. An unassigned Id is stored as 0, and a second such row under the
    /// same CodErogante and AnnoMese collides with the first.
    /// </summary>
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(40)]
    public string? Azcr { get; set; }

    [StringLength(40)]
    public string? Azdi { get; set; }

    [StringLength(2)]
    public string? Azpr { get; set; }

    [StringLength(5)]
    public string? Azco { get; set; }

    [StringLength(5)]
    public string? Azca { get; set; }

    /// <summary>
    /// The S properties map to lowercase column names through [Column]. Renaming a property leaves
    /// its column unchanged, while editing the string changes the column. Maximum lengths fall in
    /// three bands: S01 to S04 allow 50 characters, S05 to S10 allow 30, and S11 to S32 allow 16.
    /// </summary>
    [Column("s01")]
    [StringLength(50)]
    public string? S01 { get; set; }

    [Column("s02")]
    [StringLength(50)]
    public string? S02 { get; set; }

    [Column("s03")]
    [StringLength(50)]
    public string? S03 { get; set; }

    [Column("s04")]
    [StringLength(50)]
    public string? S04 { get; set; }

    [Column("s05")]
    [StringLength(30)]
    public string? S05 { get; set; }

    [Column("s06")]
    [StringLength(30)]
    public string? S06 { get; set; }

    [Column("s07")]
    [StringLength(30)]
    public string? S07 { get; set; }

    [Column("s08")]
    [StringLength(30)]
    public string? S08 { get; set; }

    [Column("s09")]
    [StringLength(30)]
    public string? S09 { get; set; }

    [Column("s10")]
    [StringLength(30)]
    public string? S10 { get; set; }

    /// <summary>
    /// From here through S32 the limit is 16 characters. A 20-character value fits S05 but not S11.
    /// </summary>
    [Column("s11")]
    [StringLength(16)]
    public string? S11 { get; set; }

    [Column("s12")]
    [StringLength(16)]
    public string? S12 { get; set; }

    [Column("s13")]
    [StringLength(16)]
    public string? S13 { get; set; }

    [Column("s14")]
    [StringLength(16)]
    public string? S14 { get; set; }

    [Column("s15")]
    [StringLength(16)]
    public string? S15 { get; set; }

    [Column("s16")]
    [StringLength(16)]
    public string? S16 { get; set; }

    [Column("s17")]
    [StringLength(16)]
    public string? S17 { get; set; }

    [Column("s18")]
    [StringLength(16)]
    public string? S18 { get; set; }

    [Column("s19")]
    [StringLength(16)]
    public string? S19 { get; set; }

    [Column("s20")]
    [StringLength(16)]
    public string? S20 { get; set; }

    [Column("s21")]
    [StringLength(16)]
    public string? S21 { get; set; }

    [Column("s22")]
    [StringLength(16)]
    public string? S22 { get; set; }

    [Column("s23")]
    [StringLength(16)]
    public string? S23 { get; set; }

    [Column("s24")]
    [StringLength(16)]
    public string? S24 { get; set; }

    [Column("s25")]
    [StringLength(16)]
    public string? S25 { get; set; }

    [Column("s26")]
    [StringLength(16)]
    public string? S26 { get; set; }

    [Column("s27")]
    [StringLength(16)]
    public string? S27 { get; set; }

    [Column("s28")]
    [StringLength(16)]
    public string? S28 { get; set; }

    [Column("s29")]
    [StringLength(16)]
    public string? S29 { get; set; }

    [Column("s30")]
    [StringLength(16)]
    public string? S30 { get; set; }

    [Column("s31")]
    [StringLength(16)]
    public string? S31 { get; set; }

    [Column("s32")]
    [StringLength(16)]
    public string? S32 { get; set; }

    /// <summary>
    /// Predefinita is nullable, so a LINQ filter Predefinita == 1 skips rows where it is null as
    /// well as rows with other numbers.
    /// </summary>
    public int? Predefinita { get; set; }
}
