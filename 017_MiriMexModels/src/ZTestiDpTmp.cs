using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Tabella valori DP temporanea: salvataggio dei DP nei cedolini, elenchi nominativi e rimborso chilometrico. I DP
/// risiedono su questa tabella per il tempo necessario a determinare subito il valore e ad aggiornare i flag su
/// ExElenchi e ExRimbKm, poi vengono spostati su ZTestiDP_Per
/// </summary>
[PrimaryKey("CodErogante", "AnnoMese", "CodDipendente", "CodDp")]
[Table("Z_TestiDP_Tmp")]
public class ZTestiDpTmp
{
    /// <summary>
    /// Same key as the periods table, so each row can be moved there one to one; a row already
    /// present there with the same key would clash.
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
