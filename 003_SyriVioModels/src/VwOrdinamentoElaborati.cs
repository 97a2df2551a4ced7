/*
 * Defines the keyless, untracked EF Core row shape pairing CodErogante and Nuri with three NDP
 * values, two one-character codes and three Liv values. Only the first two properties are
 * non-nullable.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Newtonsoft.Json;
using Microsoft.Data.SqlClient;
using System.Linq.Expressions;

namespace SyriVio.Models;

[Keyless]
public partial class VwOrdinamentoElaborati
{
    public int CodErogante { get; set; }

    public short Nuri { get; set; }

    /// <summary>
    /// Ndp1 to Ndp3 and Liv1 to Liv3 are nullable shorts, so each can be null or a value from
    /// -32768 to 32767.
    /// </summary>
    [Column("NDP1")]
    public short? Ndp1 { get; set; }

    [Column("NDP2")]
    public short? Ndp2 { get; set; }

    [Column("NDP3")]
    public short? Ndp3 { get; set; }

    [StringLength(1)]
    public string? Dett { get; set; }

    [StringLength(1)]
    public string? Cres { get; set; }

    public short? Liv1 { get; set; }

    public short? Liv2 { get; set; }

    public short? Liv3 { get; set; }
}
