/*
 * EF Core entity for the dbo.T_TabNatGiu table: an integer primary key Codice plus an optional
 * Descrizione of at most 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabNatGiu", Schema = "dbo")]
public partial class TTabNatGiu
{
    [Key]
    public int Codice { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
