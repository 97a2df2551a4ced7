/*
 * Keyless shape pairing erogante, employee and Codi values with a Caus string and nullable doubles
 * Lun through Dom; EF Core reads it without tracking changes.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Keyless]
public class PSchema
{
    public int CodErogante { get; set; }

    public int CodDipendente { get; set; }

    public int Codi { get; set; }

    [StringLength(50)]
    public string? Caus { get; set; }

    public double? Lun { get; set; }

    public double? Mar { get; set; }

    public double? Mer { get; set; }

    public double? Gio { get; set; }

    public double? Ven { get; set; }

    public double? Sab { get; set; }

    public double? Dom { get; set; }

    /// <summary>
    /// Tot is read as stored; nothing here derives it from the others.
    /// </summary>
    [Column("TOT")]
    public double? Tot { get; set; }
}
