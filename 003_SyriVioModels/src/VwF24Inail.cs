/*
 * Defines the keyless, untracked EF Core row shape for debit and credit amounts and short code
 * strings. CodErogante and Nuri are non-nullable, so a NULL in either column makes reading the row
 * fail.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Newtonsoft.Json;
using Microsoft.Data.SqlClient;
using System.Linq.Expressions;

namespace SyriVio.Models;

[Keyless]
public partial class VwF24Inail
{
    public int CodErogante { get; set; }

    [Column("PERI")]
    [StringLength(10)]
    public string? Peri { get; set; }

    public short Nuri { get; set; }

    /// <summary>
    /// ImportoDebito and ImportoCredito are separate nullable doubles, so a row can carry either
    /// amount, both, or neither.
    /// </summary>
    public double? ImportoDebito { get; set; }

    public double? ImportoCredito { get; set; }

    [StringLength(5)]
    public string? CodSede { get; set; }

    [StringLength(8)]
    public string? CodDitta { get; set; }

    [Column("CC")]
    [StringLength(2)]
    public string? Cc { get; set; }

    [StringLength(6)]
    public string? NumRiferimento { get; set; }

    [StringLength(2)]
    public string? Causale { get; set; }
}
