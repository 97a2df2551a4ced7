/*
 * Keyless, query-only EF Core shape that holds separate debit and credit amounts on each row, both
 * optional doubles, alongside a required Nuri number and short code texts.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models;

[Keyless]
public partial class VwF24Comuni
{
    public int CodErogante { get; set; }

    [Column("PERI")]
    [StringLength(10)]
    public string? Peri { get; set; }

    public short Nuri { get; set; }

    public double? ImportoDebito { get; set; }

    public double? ImportoCredito { get; set; }

    [StringLength(4)]
    public string? CodEnteComune { get; set; }

    [StringLength(4)]
    public string? CodTributo { get; set; }

    [StringLength(6)]
    public string? Rateazione { get; set; }

    [StringLength(7)]
    public string? Anno { get; set; }

    /// <summary>
    /// The four one-character flags map to non-nullable columns. null! only quiets the compiler
    /// until EF Core sets them when a row is read.
    /// </summary>
    [StringLength(1)]
    public string Ravvedimento { get; set; } = null!;

    [StringLength(1)]
    public string ImmobiliVariati { get; set; } = null!;

    [StringLength(1)]
    public string Acconto { get; set; } = null!;

    [StringLength(1)]
    public string Saldo { get; set; } = null!;

    /// <summary>
    /// Nimmobili is a single-precision float, unlike the double amounts above.
    /// </summary>
    [Column("NImmobili")]
    public float? Nimmobili { get; set; }
}
