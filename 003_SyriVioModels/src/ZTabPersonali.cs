// ZTabPersonali: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// The primary key is CodErogante plus Idtab. Each CodErogante holds its own set of Idtab values,
/// and the same pair cannot repeat.
/// </summary>
[PrimaryKey("CodErogante", "Idtab")]
[Table("Z_TabPersonali")]
public class ZTabPersonali
{

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// [Column] sets the stored name IDTab, whose casing differs from the property.
    /// </summary>
    [Key]
    [Column("IDTab")]
    public int Idtab { get; set; }

    [StringLength(30)]
    public string? Tito { get; set; }

    /// <summary>
    /// De01 to De10 are ten numbered text columns of at most 45 characters each. All are nullable,
    /// so any of them may be left unset.
    /// </summary>
    [StringLength(45)]
    public string? De01 { get; set; }

    [StringLength(45)]
    public string? De02 { get; set; }

    [StringLength(45)]
    public string? De03 { get; set; }

    [StringLength(45)]
    public string? De04 { get; set; }

    [StringLength(45)]
    public string? De05 { get; set; }

    [StringLength(45)]
    public string? De06 { get; set; }

    [StringLength(45)]
    public string? De07 { get; set; }

    [StringLength(45)]
    public string? De08 { get; set; }

    [StringLength(45)]
    public string? De09 { get; set; }

    [StringLength(45)]
    public string? De10 { get; set; }

    /// <summary>
    /// Dp01 to Dp10 are ten numbered nullable 16-bit integer columns, so each holds values from
    /// -32768 to 32767 or null.
    /// </summary>
    public short? Dp01 { get; set; }

    public short? Dp02 { get; set; }

    public short? Dp03 { get; set; }

    public short? Dp04 { get; set; }

    public short? Dp05 { get; set; }

    public short? Dp06 { get; set; }

    public short? Dp07 { get; set; }

    public short? Dp08 { get; set; }

    public short? Dp09 { get; set; }

    public short? Dp10 { get; set; }
}
