/*
 * EF Core entity for dbo.T_TabStato, pairing its integer key Codice with an optional Descrizione
 * of at most 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabStato", Schema = "dbo")]
public partial class TTabStato
{
    [Key]
    public int Codice { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
