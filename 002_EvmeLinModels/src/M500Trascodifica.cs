/*
 * Maps M_500_trascodifica rows keyed by Tabella and Id together, with most M_000 columns. It has
 * no Contatore, and Descrizione is a string of up to 250 characters instead of ntext.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("M_500_trascodifica", Schema = "dbo")]
public partial class M500Trascodifica
{
    /// <summary>
    /// EF Core rejects two [Key] attributes alone, so HasKey or [PrimaryKey] must also declare this
    /// pair.
    /// </summary>
    [Key]
    public int Tabella { get; set; }

    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(50)]
    public string? Codice { get; set; }

    [StringLength(250)]
    public string? Descrizione { get; set; }

    /// <summary>
    /// Each int DP column has an SDP string counterpart of up to 50 characters, and the two are set
    /// independently.
    /// </summary>
    [Column("DPCodice")]
    public int? Dpcodice { get; set; }

    [Column("DPContributo")]
    public int? Dpcontributo { get; set; }

    [Column("DPImponibile")]
    public int? Dpimponibile { get; set; }

    [Column("NumGGOre")]
    public int? NumGgore { get; set; }

    [StringLength(1)]
    public string? Codifica { get; set; }

    [Column("SDPCodice")]
    [StringLength(50)]
    public string? Sdpcodice { get; set; }

    [Column("SDPContributo")]
    [StringLength(50)]
    public string? Sdpcontributo { get; set; }

    [Column("SDPImponibile")]
    [StringLength(50)]
    public string? Sdpimponibile { get; set; }

    [Column("SNumGGOre")]
    [StringLength(50)]
    public string? SnumGgore { get; set; }

    [StringLength(10)]
    public string? Ordinamento { get; set; }

    [StringLength(255)]
    public string? Attributo { get; set; }

    public int? AttributoCampo { get; set; }

    [Column("AttributoDP")]
    [StringLength(255)]
    public string? AttributoDp { get; set; }

    [StringLength(1)]
    public string? Operazione { get; set; }

    /// <summary>
    /// Inizio and Fine are 8-character strings, so any comparison on them is textual rather than by
    /// date.
    /// </summary>
    [StringLength(8)]
    public string? Inizio { get; set; }

    [StringLength(8)]
    public string? Fine { get; set; }
}
