/*
 * Keyless read-only row pairing a required ISRC with its nullable Fascia value. EF Core never
 * tracks these rows.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwIsrcFascium
{
    [Column("ISRC")]
    [StringLength(50)]
    public string Isrc { get; set; } = null!;

    public int? Fascia { get; set; }
}
