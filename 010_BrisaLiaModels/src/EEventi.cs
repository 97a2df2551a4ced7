/*
 * Keyless EF Core row shape with an int id bound to column IDevento and two length-limited text
 * fields. EF Core reads these rows but never tracks or saves them.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class EEventi
{
    [Column("IDevento")]
    public int Idevento { get; set; }

    [StringLength(50)]
    public string? Evento { get; set; }

    [StringLength(300)]
    public string? Descrizione { get; set; }
}
