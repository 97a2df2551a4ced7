/*
 * EF Core entity for dbo.T_VersioniDupliche, keyed by the text Periodo of at most 10 characters;
 * every other column is nullable.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_VersioniDupliche", Schema = "dbo")]
public partial class TVersioniDupliche
{
    /// <summary>
    /// Periodo is a required string key; null! only suppresses the nullable warning.
    /// </summary>
    [Key]
    [StringLength(10)]
    public string Periodo { get; set; } = null!;

    [StringLength(30)]
    public string? Versione { get; set; }

    public int? Operazione { get; set; }

    /// <summary>
    /// A nullable bool, so a row can hold true, false or no value at all.
    /// </summary>
    public bool? Disabilita { get; set; }

    public int? TipoDittaBase { get; set; }
}
