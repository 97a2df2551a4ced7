/*
 * Keyless EF Core type: query rows materialize into it, but with no key EF Core neither tracks nor
 * saves them; nullable flags and prices sit beside the required integer Id.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class VwGfAttivitaListino
{
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(50)]
    public string? Descrizione { get; set; }

    [Column("isPeriodo")]
    public bool? IsPeriodo { get; set; }

    /// <summary>
    /// The source column names contain spaces, so [Column] is required to bind PrezzoStandard and
    /// PrezzoConcordato.
    /// </summary>
    [Column("Prezzo Standard")]
    public double? PrezzoStandard { get; set; }

    [Column("Prezzo Concordato")]
    public double? PrezzoConcordato { get; set; }

    public int? CodErogante { get; set; }

    [Column("isPercentuale")]
    public bool? IsPercentuale { get; set; }
}
