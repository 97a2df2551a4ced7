/*
 * Maps Tipi_Supporto as an entity keyed by a code of at most 3 characters, with an optional
 * description.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("Tipi_Supporto")]
public class TipiSupporto
{
    [Key]
    [StringLength(3)]
    public string Codice { get; set; } = null!;

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
