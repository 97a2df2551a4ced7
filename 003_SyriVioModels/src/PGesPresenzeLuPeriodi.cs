/*
 * Keyless row of erogante, Peri, employee and Codi values plus a binary SHA column; EF Core reads
 * it but never tracks or saves it.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Keyless]
public class PGesPresenzeLuPeriodi
{
    public int CodErogante { get; set; }

    [StringLength(7)]
    public string? Peri { get; set; }

    public int CodDipendente { get; set; }

    public int Codi { get; set; }

    [Column("SHA")]
    [MaxLength(8000)]
    public byte[]? Sha { get; set; }
}
