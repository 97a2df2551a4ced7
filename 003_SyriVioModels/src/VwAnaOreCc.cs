/*
 * Keyless, query-only EF Core shape that pairs CodErogante and Idcent with optional Decc text and
 * an optional floating-point Ore value.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models;

[Keyless]
public partial class VwAnaOreCc
{
    public int CodErogante { get; set; }

    [Column("IDCent")]
    public int Idcent { get; set; }

    [StringLength(100)]
    public string? Decc { get; set; }

    public double? Ore { get; set; }
}
