/*
 * Keyless, query-only EF Core shape in which CodErogante, CodDipendente and Modello are all
 * nullable while Idutente is required. Tmp001 and Tmp002 map to the uppercase columns TMP001 and
 * TMP002.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations.Schema;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwControlloAnf
{
    [StringLength(100)]
    public string? Rags { get; set; }

    public int? CodErogante { get; set; }

    public int? CodDipendente { get; set; }

    public int? Modello { get; set; }

    [Column("TMP001")]
    [StringLength(100)]
    public string? Tmp001 { get; set; }

    [StringLength(40)]
    public string? Cogd { get; set; }

    [StringLength(40)]
    public string? Nomd { get; set; }

    [Column("TMP002")]
    [StringLength(100)]
    public string? Tmp002 { get; set; }

    [Column("IDUtente")]
    public int Idutente { get; set; }
}
