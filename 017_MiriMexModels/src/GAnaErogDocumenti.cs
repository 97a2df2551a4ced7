using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

/// <summary>
/// Gestore documenti di identità
/// </summary>
[PrimaryKey("AnnoMese", "CodErogante", "CognomeNome")]
[Table("G_AnaErogDocumenti")]
public partial class GAnaErogDocumenti
{
    /// <summary>
    /// Codice Anno+Mese
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    /// <summary>
    /// CodErogante
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// CognomeNome
    /// </summary>
    [Key]
    [StringLength(255)]
    public string CognomeNome { get; set; } = null!;

    /// <summary>
    /// Cofi is not part of the key. Rows are identified by month, erogante and CognomeNome, so two
    /// documents for the same name in the same month cannot both be stored.
    /// </summary>
    [StringLength(16)]
    public string? Cofi { get; set; }

    /// <summary>
    /// Tipo Documento
    /// </summary>
    public int DocTipo { get; set; }

    /// <summary>
    /// NumeroDocumento
    /// </summary>
    [StringLength(50)]
    public string? DocNumero { get; set; }

    /// <summary>
    /// RilascioDocumento
    /// </summary>
    [StringLength(10)]
    public string? DocRilascio { get; set; }

    /// <summary>
    /// DocScadenza
    /// </summary>
    [StringLength(10)]
    public string? DocScadenza { get; set; }
}
