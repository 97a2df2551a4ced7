/*
 * Maps dbo.Y_ChiamateServer to an entity keyed by a Guid CodiceSessione. It holds a user ID, the
 * integer codes Attivita, Priorita and Stato, three ntext fields, two timestamps, an optional byte
 * array and Destinazione.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("Y_ChiamateServer", Schema="dbo")]
public class YChiamateServer
{
    [Key]
    public Guid CodiceSessione { get; set; }

    [Column("IDutente")]
    public int Idutente { get; set; }

    [StringLength(50)]
    public string? Archivio { get; set; }

    public int Attivita { get; set; }

    public int Priorita { get; set; }

    [Column(TypeName = "ntext")]
    public string? ElencoErog { get; set; }

    [Column(TypeName = "ntext")]
    public string? ElencoPerc { get; set; }

    [Column(TypeName = "ntext")]
    public string? Parametri { get; set; }

    /// <summary>
    /// DataInserimento must always hold a value, while DataStato may be null. Both map to the
    /// datetime type rather than datetime2.
    /// </summary>
    [Column(TypeName = "datetime")]
    public DateTime DataInserimento { get; set; }

    public int Stato { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? DataStato { get; set; }

    public bool? AvvisaMonitor { get; set; }

    public byte[]? FileArch { get; set; }
    /// <summary>
    /// No StringLength is declared here, so no length limit is set for Destinazione.
    /// </summary>
    public string? Destinazione {  get; set; }
}
