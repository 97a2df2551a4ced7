/*
 * Maps GF_Attivita rows keyed by int ID, each with a description of up to 50 characters, an
 * optional double price and two optional flags.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("GF_Attivita", Schema = "dbo")]
public partial class GfAttivitum
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(50)]
    public string? Descrizione { get; set; }

    public double? Prezzo { get; set; }

    [Column("isPeriodo")]
    public bool? IsPeriodo { get; set; }

    [Column("isPercentuale")]
    public bool? IsPercentuale { get; set; }
}
