/*
 * Maps one row of the Z_ANFArretrati table for Entity Framework Core. Its three-part key is
 * AnnoMese, Idriga and CodErogante, so CodDipendente is an ordinary nullable column here and a row
 * can exist without one.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_ANFArretrati")]
[PrimaryKey(nameof(AnnoMese), nameof(Idriga), nameof(CodErogante))]
public class ZAnfarretrati1
{
    /// <summary>
    /// Required key part; the null! initializer only quiets the compiler until EF Core fills the
    /// value from the row.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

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
