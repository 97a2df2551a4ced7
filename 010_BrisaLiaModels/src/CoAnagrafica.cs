/*
 * Maps a keyless row of the CO_Anagrafica view. EF Core returns these rows untracked and cannot
 * update them, and StringLength caps each value, for example CAP at five characters and ISTAT at
 * six.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class CoAnagrafica
{
    [StringLength(4)]
    public string? Codice { get; set; }

    [StringLength(60)]
    public string? Comune { get; set; }

    [StringLength(4)]
    public string? Provincia { get; set; }

    [Column("CAP")]
    [StringLength(5)]
    public string? Cap { get; set; }

    [StringLength(60)]
    public string? Comune1 { get; set; }

    [StringLength(60)]
    public string? Comune2 { get; set; }

    [StringLength(4)]
    public string? Prov1 { get; set; }

    [Column("ISTAT")]
    [StringLength(6)]
    public string? Istat { get; set; }
}
