/*
 * Defines the keyless, read-only EF Core row shape holding a section name, a period, five generic
 * text slots and a debit and a credit amount. Only CodErogante must be non-null.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Newtonsoft.Json;
using System.Linq.Expressions;
using Microsoft.Data.SqlClient;

namespace SyriVio.Models;

[Keyless]
public partial class VwRiepDettF24
{
    /// <summary>
    /// [Unicode(false)] maps Sezione to a non-Unicode column, so characters outside that column's
    /// code page can't round-trip. It is the only property in this class marked this way.
    /// </summary>
    [StringLength(11)]
    [Unicode(false)]
    public string? Sezione { get; set; }

    public int CodErogante { get; set; }

    [StringLength(7)]
    public string? Periodo { get; set; }

    /// <summary>
    /// P1 to P5 have different limits of 5, 8, 50, 7 and 7 characters. Text written into one slot
    /// must fit that slot's own limit.
    /// </summary>
    [StringLength(5)]
    public string? P1 { get; set; }

    [StringLength(8)]
    public string? P2 { get; set; }

    [StringLength(50)]
    public string? P3 { get; set; }

    [StringLength(7)]
    public string? P4 { get; set; }

    [StringLength(7)]
    public string? P5 { get; set; }

    public double? Debito { get; set; }

    public double? Credito { get; set; }
}
