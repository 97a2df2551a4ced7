/*
 * EF Core entity for dbo.T_TabSCINPS: a one-character string key Codice, limited by
 * StringLength(1), and an optional Descrizione of up to 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabSCINPS", Schema = "dbo")]
public partial class TTabScinp
{
    [Key]
    [StringLength(1)]
    public string Codice { get; set; } = null!;

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
