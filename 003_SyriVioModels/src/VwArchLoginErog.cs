/*
 * Keyless, query-only EF Core shape that links a required Login to a CodErogante. The null!
 * initializer only silences the compiler until EF Core fills Login from a row.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwArchLoginErog
{
    [StringLength(255)]
    public string Login { get; set; } = null!;

    public int CodErogante { get; set; }

    [StringLength(100)]
    public string? Rags { get; set; }

    [StringLength(255)]
    public string? CoNo { get; set; }

    [StringLength(16)]
    public string? PiCf { get; set; }

    public bool DaVerificare { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }
}
