/*
 * Maps dbo.T_ANFAssegni rows to an EF Core entity, keyed by Idtabella and Fascia. Each row gives a
 * band from FasciaDa to FasciaA and twelve double values, C1 to C12.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_ANFAssegni", Schema = "dbo")]
public partial class TAnfassegni
{
    /// <summary>
    /// Idtabella and Fascia are both marked as key, so one Idtabella can hold several bands.
    /// </summary>
    [Key]
    [Column("IDtabella")]
    public int Idtabella { get; set; }

    [Key]
    public int Fascia { get; set; }

    /// <summary>
    /// Both bounds are nullable doubles, so a band may lack either limit, and nothing here fixes
    /// whether a bound is inclusive.
    /// </summary>
    public double? FasciaDa { get; set; }

    public double? FasciaA { get; set; }

    public double? C1 { get; set; }

    public double? C2 { get; set; }

    public double? C3 { get; set; }

    public double? C4 { get; set; }

    public double? C5 { get; set; }

    public double? C6 { get; set; }

    public double? C7 { get; set; }

    public double? C8 { get; set; }

    public double? C9 { get; set; }

    public double? C10 { get; set; }

    public double? C11 { get; set; }

    public double? C12 { get; set; }
}
