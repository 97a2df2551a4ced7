/*
 * Describes a keyless, read-only row of recorded events. Each row holds an event name, a user
 * name, registry, user, event and application ids, and a timestamp. It also carries a description,
 * an ntext detail, an error flag and a DB number.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class RsRegEventi
{
    [StringLength(50)]
    public string Evento { get; set; } = null!;

    [StringLength(30)]
    public string UserName { get; set; } = null!;

    [Column("IDRegistro")]
    public int Idregistro { get; set; }

    /// <summary>
    /// SQL datetime keeps time in steps of about 3 ms, so a time ending in .005 seconds reads back
    /// as .007.
    /// </summary>
    [Column(TypeName = "datetime")]
    public DateTime? Data { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }

    [Column("IDEvento")]
    public short? Idevento { get; set; }

    [StringLength(200)]
    public string? Descrizione { get; set; }

    [Column("IDApplicazione")]
    public int? Idapplicazione { get; set; }

    /// <summary>
    /// Stored as ntext, so it has no declared length cap, unlike Descrizione.
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? Dettaglio { get; set; }

    public bool? Errore { get; set; }

    [Column("DB")]
    public int? Db { get; set; }
}
