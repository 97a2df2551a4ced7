/*
 * EF Core entity for dbo.T_TabSCTFR: the primary key Codice is one character long and Descrizione
 * is optional with at most 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabSCTFR", Schema = "dbo")]
public partial class TTabSctfr
{
    [Key]
    [StringLength(1)]
    public string Codice { get; set; } = null!;

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
