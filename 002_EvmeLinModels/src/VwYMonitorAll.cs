/*
 * Keyless EF Core read model with the same columns, types and lengths as VwYMonitor; rows are
 * queried only and never tracked for saving.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class VwYMonitorAll
{
    public int? CodDipendente { get; set; }

    public int? CodErogante { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? DataStato { get; set; }

    [StringLength(513)]
    public string? DescrizioneStato { get; set; }

    /// <summary>
    /// Id is the only non-nullable column, so a NULL ID from the source fails materialization.
    /// </summary>
    [Column("ID")]
    public int Id { get; set; }

    public int? Stato { get; set; }

    [StringLength(89)]
    public string? CoNo { get; set; }

    [StringLength(26)]
    public string? Debr { get; set; }

    [Column("TStato")]
    [StringLength(255)]
    public string? Tstato { get; set; }

    /// <summary>
    /// [Unicode(false)] makes Db a varchar of up to 11 characters rather than nvarchar.
    /// </summary>
    [Column("DB")]
    [StringLength(11)]
    [Unicode(false)]
    public string? Db { get; set; }

    public Guid? CodiceSessione { get; set; }
}
