/*
 * Describes a keyless row combining the place and region fields of RsComuniAnag, without ISTAT,
 * with rate tiers. The first tier is an Aliquota with its Soglia and Fascia, repeated with
 * suffixes 2 to 6. Each row also carries Scaglioni and NonCalcolabile flags, an exemption limit
 * with its description, a multi-rate text and a Versione. Rows are read without change tracking
 * and cannot be inserted or updated through SaveChanges.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class RsComuniQ
{
    /// <summary>
    /// Unlike RsComuniAnag, Regione and Regcod are required here and declare longer limits, so
    /// values read here can exceed that type's lengths.
    /// </summary>
    [Column("REGIONE")]
    [StringLength(255)]
    public string Regione { get; set; } = null!;

    [Column("CODREG")]
    [StringLength(255)]
    public string? Codreg { get; set; }

    [Column("REGCOD")]
    [StringLength(513)]
    public string Regcod { get; set; } = null!;

    [StringLength(4)]
    public string Codice { get; set; } = null!;

    [StringLength(60)]
    public string? Comune { get; set; }

    [StringLength(4)]
    public string? Provincia { get; set; }

    [Column("CAP")]
    [StringLength(5)]
    public string? Cap { get; set; }

    [StringLength(60)]
    public string? Comune1 { get; set; }

    [StringLength(60)]
    public string? Comune2 { get; set; }

    [StringLength(4)]
    public string? Prov1 { get; set; }

    [Column("MULTIALIQ")]
    [StringLength(255)]
    public string? Multialiq { get; set; }

    /// <summary>
    /// LimiteEsenzione and every Aliquota are double, while every Soglia is float, which keeps only
    /// about seven significant digits: 28000.01 held as float reads back as 28000.009765625.
    /// </summary>
    public double? LimiteEsenzione { get; set; }

    [StringLength(255)]
    public string? LimiteEsenzioneDescr { get; set; }

    /// <summary>
    /// The first tier's columns carry no suffix (Aliquota, SOGLIA, FASCIA), while tiers 2 to 6 map
    /// to ALIQUOTA_n, SOGLIA_n and FASCIA_n.
    /// </summary>
    public double? Aliquota { get; set; }

    [Column("SOGLIA")]
    public float? Soglia { get; set; }

    [Column("FASCIA")]
    [StringLength(255)]
    public string? Fascia { get; set; }

    [Column("ALIQUOTA_2")]
    public double? Aliquota2 { get; set; }

    [Column("SOGLIA_2")]
    public float? Soglia2 { get; set; }

    [Column("FASCIA_2")]
    [StringLength(255)]
    public string? Fascia2 { get; set; }

    [Column("ALIQUOTA_3")]
    public double? Aliquota3 { get; set; }

    [Column("SOGLIA_3")]
    public float? Soglia3 { get; set; }

    [Column("FASCIA_3")]
    [StringLength(255)]
    public string? Fascia3 { get; set; }

    [Column("ALIQUOTA_4")]
    public double? Aliquota4 { get; set; }

    [Column("SOGLIA_4")]
    public float? Soglia4 { get; set; }

    [Column("FASCIA_4")]
    [StringLength(255)]
    public string? Fascia4 { get; set; }

    [Column("ALIQUOTA_5")]
    public double? Aliquota5 { get; set; }

    [Column("SOGLIA_5")]
    public float? Soglia5 { get; set; }

    [Column("FASCIA_5")]
    [StringLength(255)]
    public string? Fascia5 { get; set; }

    /// <summary>
    /// Nullable flags: null is distinct from false, so a filter such as Scaglioni == false leaves
    /// out rows where it is null.
    /// </summary>
    public bool? Scaglioni { get; set; }

    [Column("Non_Calcolabile")]
    public bool? NonCalcolabile { get; set; }

    [StringLength(50)]
    public string? Versione { get; set; }

    /// <summary>
    /// Tier 6 is declared after Versione, but mapping goes by column name, so declaration order
    /// does not change what it reads.
    /// </summary>
    [Column("ALIQUOTA_6")]
    public double? Aliquota6 { get; set; }

    [Column("SOGLIA_6")]
    public float? Soglia6 { get; set; }

    [Column("FASCIA_6")]
    [StringLength(255)]
    public string? Fascia6 { get; set; }
}
