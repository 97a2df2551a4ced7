/*
 * Defines the keyless, untracked EF Core row shape for summary rows. Each row holds codes, a
 * period and year as text, several nullable double amounts, a text date, a nullable flag and an
 * instalment code. CodErogante is the only column that must be non-null.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Newtonsoft.Json;
using System.Linq.Expressions;
using Microsoft.Data.SqlClient;

namespace SyriVio.Models;

[Keyless]
public partial class VwRiepilogoF24
{
    public int CodErogante { get; set; }

    [StringLength(7)]
    public string? P { get; set; }

    [Column("PERI")]
    [StringLength(10)]
    public string? Peri { get; set; }

    [StringLength(4)]
    public string? CoTr { get; set; }

    [StringLength(7)]
    public string? Anno { get; set; }

    /// <summary>
    /// Rite, ImDe, ImCr, Rest, Cred and Inte are independent nullable doubles. A NULL reads as
    /// null, so totals built from them need an explicit default.
    /// </summary>
    public double? Rite { get; set; }

    public double? ImDe { get; set; }

    public double? ImCr { get; set; }

    public double? Rest { get; set; }

    public double? Cred { get; set; }

    [StringLength(4)]
    public string? Core { get; set; }

    /// <summary>
    /// Data maps to the lower-case column "data" and is held as a 10-character string, so EF Core
    /// does no date parsing on it.
    /// </summary>
    [Column("data")]
    [StringLength(10)]
    public string? Data { get; set; }

    public double? Inte { get; set; }

    /// <summary>
    /// Ravve is a nullable bool with three states: true, false and null.
    /// </summary>
    public bool? Ravve { get; set; }

    [StringLength(6)]
    public string? Rate { get; set; }
}
