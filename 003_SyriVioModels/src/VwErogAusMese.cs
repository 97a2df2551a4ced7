/*
 * Keyless, query-only EF Core shape in which Mese and Anno are short text rather than numbers.
 * PiCf is a required string that EF Core fills from each row.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwErogAusMese
{
    public int CodErogante { get; set; }

    [StringLength(20)]
    public string? Debr { get; set; }

    [StringLength(2)]
    public string? Mese { get; set; }

    [StringLength(5)]
    public string? Anno { get; set; }

    [StringLength(16)]
    public string PiCf { get; set; } = null!;
}
