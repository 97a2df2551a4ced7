/*
 * Maps the Z_AnaFami table as an Entity Framework Core entity keyed by CodErogante, CodDipendente
 * and Progr in that order, so each pair of the first two values can own several rows told apart by
 * Progr.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_AnaFami")]
[PrimaryKey("CodErogante", "CodDipendente", "Progr")]
public class ZAnaFami
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    public int Progr { get; set; }

    public int? C1 { get; set; }

    public int? C2 { get; set; }

    public int? C3 { get; set; }

    /// <summary>
    /// StringLength(16) caps CoFi at 16 characters, both for the column and for validation.
    /// </summary>
    [StringLength(16)]
    public string? CoFi { get; set; }

    public int? Mesi { get; set; }

    public int? Min3 { get; set; }

    public int? Perc { get; set; }

    [StringLength(5)]
    public string? Codi { get; set; }

    [StringLength(1)]
    public string? Affi { get; set; }

    public int? MesiDetraz1 { get; set; }

    public int? MesiDetraz2 { get; set; }

    public int? C4 { get; set; }
}
