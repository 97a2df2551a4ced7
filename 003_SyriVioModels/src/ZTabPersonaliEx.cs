// ZTabPersonaliEx: the current-month table Z_TabPersonaliEx, in the shape of 017_MiriMexModels' ZTabPersonaliEx01
// (the historical copies Z_TabPersonaliEx_NN) without AnnoMese.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Three-part key: one CodErogante and Idtab pair can have many rows, told apart by Riga. The key
/// order is the one listed in this attribute.
/// </summary>
[PrimaryKey("CodErogante", "Idtab", "Riga")]
[Table("Z_TabPersonaliEx")]
public class ZTabPersonaliEx
{
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Stored under IDTab; the [Column] name keeps the table's casing.
    /// </summary>
    [Key]
    [Column("IDTab")]
    public int Idtab { get; set; }

    [Key]
    public int Riga { get; set; }

    [StringLength(30)]
    public string? Tito { get; set; }

    [StringLength(45)]
    public string? Descri { get; set; }

    /// <summary>
    /// Stored as DP, a nullable 32-bit integer here, where ZTabPersonali keeps its Dp01 to Dp10 as
    /// 16-bit values.
    /// </summary>
    [Column("DP")]
    public int? Dp { get; set; }

    [StringLength(15)]
    public string? Conto { get; set; }

    [StringLength(1)]
    public string? DaAv { get; set; }

    public int? Tipo { get; set; }

    /// <summary>
    /// A nullable bool: null, false and true are three distinct stored states.
    /// </summary>
    public bool? Preferito { get; set; }

    public int? Ordine { get; set; }

    [Column("DP2")]
    public int? Dp2 { get; set; }

    /// <summary>
    /// Formula text of up to 255 characters, the longest text column of the row.
    /// </summary>
    [StringLength(255)]
    public string? Formula { get; set; }

    /// <summary>
    /// Dpcodifica, with no digit, is an integer column. The DPCodifica0 to DPCodifica14 columns
    /// below are text of at most 30 characters.
    /// </summary>
    [Column("DPCodifica")]
    public int? Dpcodifica { get; set; }

    [Column("DPCodifica1")]
    [StringLength(30)]
    public string? Dpcodifica1 { get; set; }

    [Column("DPCodifica2")]
    [StringLength(30)]
    public string? Dpcodifica2 { get; set; }

    [Column("DPCodifica3")]
    [StringLength(30)]
    public string? Dpcodifica3 { get; set; }

    [Column("DPCodifica4")]
    [StringLength(30)]
    public string? Dpcodifica4 { get; set; }

    [Column("DPCodifica5")]
    [StringLength(30)]
    public string? Dpcodifica5 { get; set; }

    [Column("DPCodifica6")]
    [StringLength(30)]
    public string? Dpcodifica6 { get; set; }

    [Column("DPCodifica7")]
    [StringLength(30)]
    public string? Dpcodifica7 { get; set; }

    [Column("DPCodifica8")]
    [StringLength(30)]
    public string? Dpcodifica8 { get; set; }

    [Column("DPCodifica9")]
    [StringLength(30)]
    public string? Dpcodifica9 { get; set; }

    /// <summary>
    /// Dpcodifica0 is declared between 9 and 10. EF Core maps each property by its [Column] name,
    /// not by position, so the order of declaration does not change the mapping.
    /// </summary>
    [Column("DPCodifica0")]
    [StringLength(30)]
    public string? Dpcodifica0 { get; set; }

    [Column("DPCodifica10")]
    [StringLength(30)]
    public string? Dpcodifica10 { get; set; }

    [Column("DPCodifica11")]
    [StringLength(30)]
    public string? Dpcodifica11 { get; set; }

    [Column("DPCodifica12")]
    [StringLength(30)]
    public string? Dpcodifica12 { get; set; }

    [Column("DPCodifica13")]
    [StringLength(30)]
    public string? Dpcodifica13 { get; set; }

    [Column("DPCodifica14")]
    [StringLength(30)]
    public string? Dpcodifica14 { get; set; }
}
