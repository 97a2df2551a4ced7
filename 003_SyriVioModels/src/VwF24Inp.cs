/*
 * Defines the keyless, read-only EF Core row shape that pairs credit and debit amounts with code
 * strings and a period range. CodErogante and Nuri must never be NULL in the source.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Newtonsoft.Json;
using Microsoft.Data.SqlClient;
using System.Linq.Expressions;

namespace SyriVio.Models;

[Keyless]
public partial class VwF24Inp
{
    public int CodErogante { get; set; }

    [Column("PERI")]
    [StringLength(10)]
    public string? Peri { get; set; }

    public short Nuri { get; set; }

    /// <summary>
    /// Credit is declared before debit here, the reverse of the neighbouring classes. EF Core
    /// matches columns by name, so this order has no effect on reading.
    /// </summary>
    public double? ImportoCredito { get; set; }

    public double? ImportoDebito { get; set; }

    [StringLength(4)]
    public string? CodSede { get; set; }

    [StringLength(4)]
    public string? CausContr { get; set; }

    [Column("MatrINPS")]
    [StringLength(50)]
    public string? MatrInps { get; set; }

    /// <summary>
    /// PeriodoDal and PeriodoAl are 7-character strings, so any range check between them compares
    /// text, not dates.
    /// </summary>
    [StringLength(7)]
    public string? PeriodoDal { get; set; }

    [StringLength(7)]
    public string? PeriodoAl { get; set; }
}
