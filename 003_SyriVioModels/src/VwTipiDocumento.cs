/*
 * Keyless, read-only EF Core shape for a view row in which every string is nullable and
 * DocRilascio and DocScadenza are plain text.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations.Schema;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwTipiDocumento
{
    public int CodErogante { get; set; }

    [StringLength(255)]
    public string? CognomeNome { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    [StringLength(50)]
    public string? DocTipo { get; set; }

    [StringLength(50)]
    public string? DocNumero { get; set; }

    /// <summary>
    /// Ten-character text, so comparisons and sorting follow characters rather than dates.
    /// </summary>
    [StringLength(10)]
    public string? DocRilascio { get; set; }

    [StringLength(10)]
    public string? DocScadenza { get; set; }

    [StringLength(20)]
    public string? Debr { get; set; }

    [StringLength(100)]
    public string? Rags { get; set; }
}
