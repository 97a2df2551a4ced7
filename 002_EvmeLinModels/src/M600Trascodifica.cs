/*
 * Maps each row of dbo.M_600_trascodifica to an EF Core entity. Every row pairs a required Codice
 * with a required Descrizione under a Tabella and Id. Optional columns follow: integer DP values,
 * string SDP values, an ordering text, and Inizio/Fine text bounds.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("M_600_trascodifica", Schema = "dbo")]
public partial class M600Trascodifica
{
    /// <summary>
    /// Tabella and Id are both marked as key, so a row is identified only by the pair and lookups
    /// need both values.
    /// </summary>
    [Key]
    public int Tabella { get; set; }

    [Key]
    [Column("ID")]
    public int Id { get; set; }

    /// <summary>
    /// StringLength sets the model's maximum length, but EF Core itself does not check it when
    /// saving.
    /// </summary>
    [StringLength(50)]
    public string Codice { get; set; } = null!;

    [StringLength(250)]
    public string Descrizione { get; set; } = null!;

    /// <summary>
    /// Each [Column] fixes the database column's exact spelling. Properties without one map to a
    /// column named like the property.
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

    [StringLength(1)]
    public string? Operazione { get; set; }

    /// <summary>
    /// Inizio and Fine hold text of up to eight characters, not dates, so any ordering or range
    /// check on them is textual.
    /// </summary>
    [StringLength(8)]
    public string? Inizio { get; set; }

    [StringLength(8)]
    public string? Fine { get; set; }
}
