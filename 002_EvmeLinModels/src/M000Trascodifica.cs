/*
 * Maps M_000_trascodifica rows keyed by Tabella and Id together, each with a code, a description,
 * int DP columns and matching SDP strings, ordering and attribute fields, an operation letter, a
 * counter and Inizio/Fine text.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("M_000_trascodifica", Schema = "dbo")]
public partial class M000Trascodifica
{
    /// <summary>
    /// Because the key is the pair, the same Id can repeat under different Tabella values. EF Core
    /// rejects two [Key] attributes unless HasKey or [PrimaryKey] also declares the key.
    /// </summary>
    [Key]
    public int Tabella { get; set; }

    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(50)]
    public string? Codice { get; set; }

    [Column(TypeName = "ntext")]
    public string? Descrizione { get; set; }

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

    /// <summary>
    /// SDP columns are strings of up to 50 characters that sit beside int DP columns with matching
    /// names.
    /// </summary>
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

    [StringLength(50)]
    public string? Contatore { get; set; }

    [StringLength(8)]
    public string? Inizio { get; set; }

    [StringLength(8)]
    public string? Fine { get; set; }
}
