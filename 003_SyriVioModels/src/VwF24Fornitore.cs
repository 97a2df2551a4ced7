/*
 * Keyless, query-only EF Core shape that holds one Idutente with name and birth fields and two
 * separate address sets, one with the F suffix and one with the L suffix. Only Idutente and
 * TipoFornitore are required. Every other field may come back null.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models;

[Keyless]
public partial class VwF24Fornitore
{
    [Column("IDUtente")]
    public int Idutente { get; set; }

    [StringLength(60)]
    public string? RagioneSociale { get; set; }

    [StringLength(16)]
    public string? CodiceFiscale { get; set; }

    [StringLength(40)]
    public string? Cognome { get; set; }

    [StringLength(40)]
    public string? Nome { get; set; }

    [StringLength(1)]
    public string? Sesso { get; set; }

    [StringLength(40)]
    public string? ComuneNascita { get; set; }

    /// <summary>
    /// DataNascita is text of up to ten characters rather than a date. Its format is whatever the
    /// row holds, and it sorts and compares as text.
    /// </summary>
    [StringLength(10)]
    public string? DataNascita { get; set; }

    [StringLength(2)]
    public string? ProvNascita { get; set; }

    [StringLength(40)]
    public string? IndirizzoSedeF { get; set; }

    [StringLength(40)]
    public string? ComuneSedeF { get; set; }

    [StringLength(2)]
    public string? ProvSedeF { get; set; }

    [StringLength(5)]
    public string? CapSedeF { get; set; }

    [StringLength(40)]
    public string? IndirizzoSedeL { get; set; }

    [StringLength(40)]
    public string? ComuneSedeL { get; set; }

    [StringLength(2)]
    public string? ProvSedeL { get; set; }

    [StringLength(5)]
    public string? CapSedeL { get; set; }

    [StringLength(5)]
    public string TipoFornitore { get; set; } = null!;
}
