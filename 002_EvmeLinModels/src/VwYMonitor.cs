/*
 * Keyless EF Core read model of monitor rows: employee and provider codes, state, its text,
 * database name and session Guid; every column is declared exactly as in VwYMonitorAll.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class VwYMonitor
{
    public int? CodDipendente { get; set; }

    public int? CodErogante { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? DataStato { get; set; }

    [StringLength(513)]
    public string? DescrizioneStato { get; set; }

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
    /// Non-Unicode varchar of up to 11 characters, one more than Db in VwYChiamateServer; nullable
    /// here.
    /// </summary>
    [Column("DB")]
    [StringLength(11)]
    [Unicode(false)]
    public string? Db { get; set; }

    /// <summary>
    /// Nullable, unlike the required CodiceSessione in VwYChiamateServer, so rows may carry no
    /// session.
    /// </summary>
    public Guid? CodiceSessione { get; set; }
}
