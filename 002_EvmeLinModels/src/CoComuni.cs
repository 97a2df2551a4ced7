/*
 * Maps rows that pair place text (Comune, Provincia, CAP and variants) with six numbered groups of
 * Aliquota, Soglia and Fascia columns and several flags. The class has no key, so EF Core reads
 * these rows untracked and cannot insert, update or delete them through SaveChanges. With no
 * [Table] attribute, the table name comes from EF Core's naming convention.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class CoComuni
{
    /// <summary>
    /// StringLength sets the column size EF Core maps and the limit that DataAnnotations validation
    /// checks; EF Core does not reject longer values itself before the database does.
    /// </summary>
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

    [StringLength(4)]
    public string? Codice { get; set; }

    [Column("MULTIALIQ")]
    [StringLength(255)]
    public string? Multialiq { get; set; }

    public double? LimiteEsenzione { get; set; }
    [StringLength(255)]
    public string? LimiteEsenzioneDescr { get; set; }

    public double? Aliquota { get; set; }

    /// <summary>
    /// Soglia columns are float (single precision, about seven significant digits) while Aliquota
    /// columns are double, so a threshold of 1234567.89 is held as 1234567.875.
    /// </summary>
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

    public bool? Scaglioni { get; set; }

    [Column("Non_Calcolabile")]
    public bool? NonCalcolabile { get; set; }

    [StringLength(50)]
    public string? Versione { get; set; }

    public bool? Modificato { get; set; }

    /// <summary>
    /// Group 6 sits after the flags rather than beside groups 2 to 5; columns still map by name, so
    /// their order here does not matter.
    /// </summary>
    [Column("ALIQUOTA_6")]
    public double? Aliquota6 { get; set; }

    [Column("SOGLIA_6")]
    public float? Soglia6 { get; set; }

    [Column("FASCIA_6")]
    [StringLength(255)]
    public string? Fascia6 { get; set; }
}
