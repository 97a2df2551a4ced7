/*
 * Maps table Z_TabPersonaliEx_14 to an EF Core entity. Four non-null key columns name each row,
 * and the other columns are nullable integers, strings with maximum lengths, and one nullable
 * flag.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("AnnoMese", "CodErogante", "Idtab", "Riga")]
[Table("Z_TabPersonaliEx_14")]
public class ZTabPersonaliEx14
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    /// <summary>
    /// A key part of type int defaults to 0. A new entity added without setting CodErogante is
    /// saved with 0 in this part of its key.
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDTab")]
    public int Idtab { get; set; }

    [Key]
    public int Riga { get; set; }

    [StringLength(30)]
    public string? Tito { get; set; }

    [StringLength(45)]
    public string? Descri { get; set; }

    [Column("DP")]
    public int? Dp { get; set; }

    [StringLength(15)]
    public string? Conto { get; set; }

    [StringLength(1)]
    public string? DaAv { get; set; }

    /// <summary>
    /// Nullable, so a row with no Tipo comes back as null, not 0.
    /// </summary>
    public int? Tipo { get; set; }

    public bool? Preferito { get; set; }

    public int? Ordine { get; set; }

    [Column("DP2")]
    public int? Dp2 { get; set; }

    [StringLength(255)]
    public string? Formula { get; set; }

    /// <summary>
    /// An integer, unlike the numbered DPCodifica text properties that follow.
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

    /// <summary>
    /// The numbered DPCodifica columns run from 0 to 14. Each holds nullable text of up to 30
    /// characters.
    /// </summary>
    [Column("DPCodifica14")]
    [StringLength(30)]
    public string? Dpcodifica14 { get; set; }
}
