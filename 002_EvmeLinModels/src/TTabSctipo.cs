/*
 * EF Core entity for dbo.T_TabSCTipo with a one-character string key Codice and an optional
 * Descrizione of at most 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabSCTipo", Schema = "dbo")]
public partial class TTabSctipo
{
    [Key]
    [StringLength(1)]
    public string Codice { get; set; } = null!;

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
