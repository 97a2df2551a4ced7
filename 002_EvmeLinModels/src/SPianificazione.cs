/*
 * Maps dbo.S_Pianificazione rows to an EF Core entity, each with a Guid key, a required Oggetto,
 * optional Testo and Properties, and a start and end time. A row also holds user and coded party
 * ids, a Bloccante flag, a read time and reader, a binary attachment and an operation id.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("S_Pianificazione", Schema = "dbo")]
public partial class SPianificazione
{
    [Key]
    [Column("ID")]
    public Guid Id { get; set; }

    [StringLength(255)]
    public string Oggetto { get; set; } = null!;

    public string? Testo { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? Inizio { get; set; }

    /// <summary>
    /// Fine is required while Inizio may be null. An unset Fine is DateTime.MinValue, which lies
    /// below the SQL datetime range, so it must be set before saving.
    /// </summary>
    [Column(TypeName = "datetime")]
    public DateTime Fine { get; set; }

    public string? Properties { get; set; }

    public int? Auto { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }

    public int? CodErogante { get; set; }

    public int? CodDipendente { get; set; }

    public bool? Bloccante { get; set; }

    /// <summary>
    /// smalldatetime keeps whole minutes, so 10:15:40 is stored as 10:16.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? DataLettura { get; set; }

    [Column("IDUtenteLettura")]
    public int? IdutenteLettura { get; set; }

    /// <summary>
    /// Allegato is a mapped column, so querying whole entities loads it for every row; projecting
    /// only the other columns avoids that.
    /// </summary>
    public byte[]? Allegato { get; set; }

    [Column("IDOperazione")]
    public int? Idoperazione { get; set; }
}
