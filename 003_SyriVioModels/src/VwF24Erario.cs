/*
 * Keyless, query-only EF Core shape that shares CodErogante, Peri, Nuri and Anno with the other
 * F24 shapes. Its amounts are named ImDe and ImCr, and CoTr and Rate are required strings.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models;

[Keyless]
public partial class VwF24Erario
{
    public double? ImDe { get; set; }

    public double? ImCr { get; set; }

    [StringLength(4)]
    public string CoTr { get; set; } = null!;

    [StringLength(6)]
    public string Rate { get; set; } = null!;

    public int CodErogante { get; set; }

    [Column("PERI")]
    [StringLength(10)]
    public string? Peri { get; set; }

    public short Nuri { get; set; }

    [StringLength(7)]
    public string? Anno { get; set; }
}
