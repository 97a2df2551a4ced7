// GAnaErogDocumenti: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Gestore documenti di identità
/// </summary>
[PrimaryKey("CodErogante", "CognomeNome")]
[Table("G_AnaErogDocumenti")]
public partial class GAnaErogDocumenti
{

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
