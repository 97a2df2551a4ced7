/*
 * Defines the keyless, untracked EF Core row shape holding debit and credit amounts with region,
 * tribute, instalment and year codes as text. CodErogante and Nuri cannot be null.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Newtonsoft.Json;
using Microsoft.Data.SqlClient;
using System.Linq.Expressions;

namespace SyriVio.Models;

[Keyless]
public partial class VwF24Regioni
{
    public int CodErogante { get; set; }

    [Column("PERI")]
    [StringLength(10)]
    public string? Peri { get; set; }

    public short Nuri { get; set; }

    public double? ImportoDebito { get; set; }

    public double? ImportoCredito { get; set; }

    [StringLength(2)]
    public string? CodRegione { get; set; }

    [StringLength(4)]
    public string? CodTributo { get; set; }

    /// <summary>
    /// Rateazione is a 6-character string, so a code with leading zeros keeps them. Anno below
    /// allows 7 characters, unlike the 5-character Anno in VwF24Gen.
    /// </summary>
    [StringLength(6)]
    public string? Rateazione { get; set; }

    [StringLength(7)]
    public string? Anno { get; set; }
}
