/*
 * Maps dbo.Y_Pianificazione to an entity keyed by a Guid ID. It has unbounded Testo and Properties
 * text, 255-character Luogo and Oggetto, and nullable user, CodErogante, CodDipendente and DB
 * columns.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("Y_Pianificazione", Schema="dbo")]
public class YPianificazione
{
    [Key]
    [Column("ID")]
    public Guid Id { get; set; }

    public string? Testo { get; set; }

    /// <summary>
    /// Fine is required while Inizio may be null, so a row can have an end time without a start
    /// time.
    /// </summary>
    [Column(TypeName = "datetime")]
    public DateTime Fine { get; set; }

    [StringLength(255)]
    public string? Luogo { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? Inizio { get; set; }

    [StringLength(255)]
    public string? Oggetto { get; set; }

    public string? Properties { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }

    public int? CodErogante { get; set; }

    public int? CodDipendente { get; set; }

    [Column("DB")]
    [StringLength(50)]
    public string? Db { get; set; }
}
