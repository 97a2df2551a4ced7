/*
 * EF Core entity for dbo.T_TabSCIRPEF, keyed by the single-character string Codice, with an
 * optional Descrizione capped at 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabSCIRPEF", Schema = "dbo")]
public partial class TTabScirpef
{
    [Key]
    [StringLength(1)]
    public string Codice { get; set; } = null!;

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
