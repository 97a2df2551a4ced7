/*
 * Keyless, query-only EF Core shape that ties a required Login to a CodErogante and CodDipendente
 * pair, with optional Rags, CoNo and PiCf text.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwArchLoginPerc
{
    [StringLength(255)]
    public string Login { get; set; } = null!;

    public int CodErogante { get; set; }

    [StringLength(100)]
    public string? Rags { get; set; }

    [StringLength(255)]
    public string? CoNo { get; set; }

    public int CodDipendente { get; set; }

    [StringLength(16)]
    public string? PiCf { get; set; }
}
