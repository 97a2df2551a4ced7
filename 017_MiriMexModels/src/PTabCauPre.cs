/*
 * Maps P_TabCauPre rows, keyed in the order CodErogante, AnnoMese, Codi, with optional text,
 * integer and flag columns for each key.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Codi")]
[Table("P_TabCauPre")]
public partial class PTabCauPre
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int Codi { get; set; }

    [StringLength(15)]
    public string? CodExt { get; set; }

    [StringLength(50)]
    public string? Caus { get; set; }

    /// <summary>
    /// Vmor and Vmgg are integers here, while the tVmor and tVmgg columns in PGesPresenzeLuCausali
    /// and PGesPresenzeLuTmp are single-precision.
    /// </summary>
    public int? Vmor { get; set; }

    public int? Vmgg { get; set; }

    [StringLength(15)]
    public string? Cagg { get; set; }

    [StringLength(1)]
    public string? Ope { get; set; }

    /// <summary>
    /// Blocco is a nullable int here but a nullable bool in PGesPresenzeLuCausali and
    /// PGesPresenzeLuTmp, so moving values between them needs a conversion.
    /// </summary>
    public int? Blocco { get; set; }

    [StringLength(1)]
    public string? Stampa { get; set; }

    [StringLength(10)]
    public string? Tipo { get; set; }

    public int? Evento { get; set; }

    public bool? Sessantesimi { get; set; }

    public int? Preferita { get; set; }

    [StringLength(1)]
    public string? TipoCopertura { get; set; }

    [StringLength(1)]
    public string? Lavorato { get; set; }

    [Column("PreferitaWEB")]
    public int? PreferitaWeb { get; set; }

    public int? EsportaExcel { get; set; }

    public int? Decrementa { get; set; }
}
