/*
 * Maps E_Eventi rows keyed by int IDevento, each with a required name of up to 50 characters and a
 * required description of up to 300.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("E_Eventi", Schema = "dbo")]
public partial class EEventi
{
    [Key]
    [Column("IDevento")]
    public int Idevento { get; set; }

    [StringLength(50)]
    public string Evento { get; set; } = null!;

    [StringLength(300)]
    public string Descrizione { get; set; } = null!;
}
