/*
 * Maps dbo.M_UNIEMENS rows to an EF Core entity. Each row, identified by Livello and Ordinamento,
 * describes one entry by Chiave and Sottochiave, with its multiplicity, obligation and type codes,
 * length bounds and DP references. An entry can carry up to two attributes, each with a type, a
 * value, a DP and a DP origin, plus notes, Inizio/Fine text and an XML type code.
 * MUniemensAttributi reuses Livello and Ordinamento with an added Progressivo, so it can hold
 * several attribute rows for one pair.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("M_UNIEMENS", Schema = "dbo")]
public partial class MUniemen
{
    /// <summary>
    /// Both this and Ordinamento are marked as key, so a row is found only by the pair.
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

    public int? Obbligatorio { get; set; }

    public int? Tipo { get; set; }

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

    [StringLength(1)]
    public string? Codifica { get; set; }

    /// <summary>
    /// Decimali and EsportaAncheSeZero are nullable flags. A null is neither true nor false, so
    /// code testing them must decide how to treat it.
    /// </summary>
    public bool? Decimali { get; set; }

    public bool? EsportaAncheSeZero { get; set; }

    [StringLength(50)]
    public string? Attributo { get; set; }

    public int? TipoAttributo { get; set; }

    [StringLength(50)]
    public string? ValoreAttributo { get; set; }

    [Column("DPAttributo")]
    [StringLength(10)]
    public string? Dpattributo { get; set; }

    [Column("OrigineDPAttributo")]
    public int? OrigineDpattributo { get; set; }

    /// <summary>
    /// The second attribute repeats the first one's five fields with a 2 suffix. The [Column] names
    /// on its DP fields keep the database spelling.
    /// </summary>
    [StringLength(50)]
    public string? Attributo2 { get; set; }

    public int? TipoAttributo2 { get; set; }

    [StringLength(50)]
    public string? ValoreAttributo2 { get; set; }

    [Column("DPAttributo2")]
    [StringLength(10)]
    public string? Dpattributo2 { get; set; }

    [Column("OrigineDPAttributo2")]
    public int? OrigineDpattributo2 { get; set; }

    [StringLength(250)]
    public string? Note { get; set; }

    /// <summary>
    /// Inizio and Fine are text of up to eight characters, not dates, so comparisons on them are
    /// textual.
    /// </summary>
    [StringLength(8)]
    public string? Inizio { get; set; }

    [StringLength(8)]
    public string? Fine { get; set; }

    /// <summary>
    /// Maps to the column TipoXML; the property name differs only in letter case.
    /// </summary>
    [Column("TipoXML")]
    public int? TipoXml { get; set; }
}
