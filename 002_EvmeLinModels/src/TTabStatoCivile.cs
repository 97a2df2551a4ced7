/*
 * EF Core entity for dbo.T_TabStatoCivile: an integer key Codice and an optional Descrizione, here
 * limited to 30 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabStatoCivile", Schema = "dbo")]
public partial class TTabStatoCivile
{
    [Key]
    public int Codice { get; set; }

    [StringLength(30)]
    public string? Descrizione { get; set; }
}
