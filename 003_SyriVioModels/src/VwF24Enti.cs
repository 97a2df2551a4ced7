/*
 * Keyless, query-only EF Core shape with the same CodErogante, Peri, Nuri and debit and credit
 * columns as VwF24Comuni. It adds CodSede, CausTributo, CodPosizione and a PeriodoDal to PeriodoAl
 * range.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models;

[Keyless]
public partial class VwF24Enti
{
    public int CodErogante { get; set; }

    [Column("PERI")]
    [StringLength(10)]
    public string? Peri { get; set; }

    public short Nuri { get; set; }

    public double? ImportoDebito { get; set; }

    public double? ImportoCredito { get; set; }

    [StringLength(5)]
    public string? CodSede { get; set; }

    [StringLength(4)]
    public string? CausTributo { get; set; }

    [StringLength(10)]
    public string? CodPosizione { get; set; }

    /// <summary>
    /// PeriodoDal and PeriodoAl are text of up to seven characters, so comparing or ordering them
    /// works on characters, not on dates.
    /// </summary>
    [StringLength(7)]
    public string? PeriodoDal { get; set; }

    [StringLength(7)]
    public string? PeriodoAl { get; set; }
}
