/*
 * Keyless EF Core read model of session calls: a session Guid, user, database name, priority,
 * three ntext payloads, timestamps, state and activity text.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class VwYChiamateServer
{
    public Guid CodiceSessione { get; set; }

    [Column("IDutente")]
    public int Idutente { get; set; }

    /// <summary>
    /// [Unicode(false)] maps Db to a non-Unicode varchar column of at most 10 characters, rather
    /// than nvarchar.
    /// </summary>
    [Column("DB")]
    [StringLength(10)]
    [Unicode(false)]
    public string Db { get; set; } = null!;

    public int Priorita { get; set; }

    /// <summary>
    /// ElencoErog, ElencoPerc and Parametri are ntext, so their length is not capped by a
    /// StringLength.
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? ElencoErog { get; set; }

    [Column(TypeName = "ntext")]
    public string? ElencoPerc { get; set; }

    [Column(TypeName = "ntext")]
    public string? Parametri { get; set; }

    /// <summary>
    /// DataInserimento is required, while DataStato is nullable.
    /// </summary>
    [Column(TypeName = "datetime")]
    public DateTime DataInserimento { get; set; }

    public int Stato { get; set; }

    [StringLength(30)]
    public string? UserName { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? DataStato { get; set; }

    [Column("TStato")]
    [StringLength(255)]
    public string? Tstato { get; set; }

    [StringLength(263)]
    public string Attivita { get; set; } = null!;

    public bool? AvvisaMonitor { get; set; }
}
