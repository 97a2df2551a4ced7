/*
 * Maps dbo.T_AbiCab rows, each pairing a five-character ABI and CAB with the bank name, branch
 * name, address, municipality, postal code and two-letter province. Every property maps to an
 * upper-case column name.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
[Table("T_AbiCab", Schema = "dbo")]
public partial class TAbiCab
{
    [Key]
    [Column("ABI")]
    [StringLength(5)]
    public string Abi { get; set; } = null!;

    [Column("BANCA")]
    [StringLength(255)]
    public string? Banca { get; set; }

    [Key]
    [Column("CAB")]
    [StringLength(5)]
    public string Cab { get; set; } = null!;

    [Column("AGENZIA")]
    [StringLength(255)]
    public string? Agenzia { get; set; }

    [Column("INDIRIZZO")]
    [StringLength(255)]
    public string? Indirizzo { get; set; }

    [Column("COMUNE")]
    [StringLength(255)]
    public string? Comune { get; set; }

    /// <summary>
    /// The postal code is kept as text, so leading zeros are preserved.
    /// </summary>
    [Column("CAP")]
    [StringLength(5)]
    public string? Cap { get; set; }

    [Column("PROVINCIA")]
    [StringLength(2)]
    public string? Provincia { get; set; }
}
