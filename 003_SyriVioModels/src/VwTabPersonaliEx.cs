/*
 * Keyless, read-only EF Core shape for a view row. Every column except CodErogante, Idtab, Riga,
 * Preferito and Protetto is nullable. Column attributes bind properties to column names as spelled
 * in the view, including the fifteen numbered DPCodifica text columns, whose order in the class
 * has no effect on mapping.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations.Schema;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwTabPersonaliEx
{
    public int CodErogante { get; set; }

    /// <summary>
    /// IDTab, Riga and CodErogante are non-nullable ints, yet the type declares no key, so EF
    /// neither enforces uniqueness on them nor tracks rows by them.
    /// </summary>
    [Column("IDTab")]
    public int Idtab { get; set; }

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

    public int? Tipo { get; set; }

    public int? Ordine { get; set; }

    /// <summary>
    /// Preferito and Protetto are non-nullable shorts rather than bools, so callers compare
    /// numbers.
    /// </summary>
    public short Preferito { get; set; }

    public short Protetto { get; set; }

    [Column("DP2")]
    public int? Dp2 { get; set; }

    [StringLength(255)]
    public string? Formula { get; set; }

    /// <summary>
    /// The only int-typed DPCodifica column; the numbered ones below hold text of up to 30
    /// characters.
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
    /// Declared between 9 and 10; EF maps by name, not by position.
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
