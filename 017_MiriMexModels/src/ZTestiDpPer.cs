using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Tabella valori DP periodi: salvataggio dei DP nei cedolini, elenchi nominativi e rimborso chilometrico
/// </summary>
[PrimaryKey("CodErogante", "AnnoMese", "CodDipendente", "CodDp")]
[Table("Z_TestiDP_Per")]
public class ZTestiDpPer
{
    /// <summary>
    /// Key order is provider, month, employee, data point; one text value per data point for each
    /// employee.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    [Column("CodDP")]
    public int CodDp { get; set; }

    [Column("ValoreDP")]
    [StringLength(255)]
    public string? ValoreDp { get; set; }
}
