/*
 * Maps dbo.M_ENPALS rows to an EF Core entity, one entry per Livello and Ordinamento. Each entry
 * holds its Chiave and Sottochiave, a Multiplo flag, obligation and type codes, length bounds, DP
 * references with origin codes, and one optional attribute with its value and DP. Every column
 * here also appears in MUniemen, which adds its own coding, decimal, second-attribute and
 * Inizio/Fine fields.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("M_ENPALS", Schema = "dbo")]
public partial class MEnpal
{
    /// <summary>
    /// Livello and Ordinamento are both marked as key, so lookups need both values.
    /// </summary>
    [Key]
    public int Livello { get; set; }

    [Key]
    public int Ordinamento { get; set; }

    public int? Sottolivello { get; set; }

    [StringLength(50)]
    public string? Chiave { get; set; }

    [StringLength(50)]
    public string? Sottochiave { get; set; }

    public bool? Multiplo { get; set; }

    /// <summary>
    /// Obbligatorio, Tipo and OrigineDp are plain integers with no navigation property, so matching
    /// them to their code tables means writing the join explicitly.
    /// </summary>
    public int? Obbligatorio { get; set; }

    public int? Tipo { get; set; }

    /// <summary>
    /// Either length bound may be null, meaning no value is stored for it.
    /// </summary>
    public int? LunghMin { get; set; }

    public int? LunghMax { get; set; }

    [Column("DP")]
    [StringLength(10)]
    public string? Dp { get; set; }

    [Column("DPSubordinato")]
    [StringLength(10)]
    public string? Dpsubordinato { get; set; }

    [Column("OrigineDP")]
    public int? OrigineDp { get; set; }

    [StringLength(50)]
    public string? Attributo { get; set; }

    [StringLength(50)]
    public string? ValoreAttributo { get; set; }

    [Column("DPAttributo")]
    [StringLength(10)]
    public string? Dpattributo { get; set; }

    [Column("OrigineDPAttributo")]
    public int? OrigineDpattributo { get; set; }

    [StringLength(250)]
    public string? Note { get; set; }
}
