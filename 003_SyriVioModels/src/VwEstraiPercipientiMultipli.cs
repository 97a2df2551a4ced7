/*
 * Keyless, query-only EF Core shape that pairs CodErogante and CodDipendente with optional Cofi
 * text.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwEstraiPercipientiMultipli
{
    public int CodErogante { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    public int CodDipendente { get; set; }
}
