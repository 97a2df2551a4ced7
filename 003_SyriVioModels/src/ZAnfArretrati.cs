/*
 * Maps two distinct tables, Z_ANF_Arretrati and Z_ANFArretrati, whose names differ only by an
 * underscore. The first is keyed by CodErogante, CodDipendente and Periodo; the second by IDRiga
 * and CodErogante, so it can hold several rows for the same CodDipendente and Periodo.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "CodDipendente", "Periodo")]
[Table("Z_ANF_Arretrati")]
public class ZAnfArretrati
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// Periodo is a non-nullable key string; the null! initializer only silences nullable warnings
    /// until EF Core fills the value when loading.
    /// </summary>
    [Key]
    [StringLength(11)]
    public string Periodo { get; set; } = null!;

    public double? Importo { get; set; }

    [StringLength(10)]
    public string? PeriodoUniemens { get; set; }

    [StringLength(255)]
    public string? InfoAggCausaliContrib { get; set; }
}

[PrimaryKey("Idriga", "CodErogante")]
[Table("Z_ANFArretrati")]
public class ZAnfarretrati1
{
    [Key]
    [Column("IDRiga")]
    public int Idriga { get; set; }

    [Key]
    public int CodErogante { get; set; }

    public int? CodDipendente { get; set; }

    [StringLength(10)]
    public string? Periodo { get; set; }

    [StringLength(10)]
    public string? PeriodoUniemens { get; set; }

    public double? Importo { get; set; }

    [StringLength(255)]
    public string? IdentMotivoUtilizzoCausale { get; set; }

    [StringLength(10)]
    public string? CodiceCausaleDebito { get; set; }

    [StringLength(10)]
    public string? CodiceCausaleCredito { get; set; }
}
