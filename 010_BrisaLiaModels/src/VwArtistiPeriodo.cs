/*
 * Keyless read-only row pairing a required CoFi code with an optional Periodo of up to 10
 * characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwArtistiPeriodo
{
    [StringLength(10)]
    public string? Periodo { get; set; }

    [StringLength(16)]
    public string CoFi { get; set; } = null!;
}
