/*
 * Maps dbo.Y_Monitor to an int ID-keyed entity whose other columns are all nullable. They include
 * a Guid CodiceSessione, which has the same type as the YChiamateServer key, and a status
 * description of up to 255 characters.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("Y_Monitor", Schema="dbo")]
public class YMonitor
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    public Guid? CodiceSessione { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }

    public int? Attivita { get; set; }

    public int? Stato { get; set; }

    public int? CodErogante { get; set; }

    public int? CodDipendente { get; set; }

    [StringLength(255)]
    public string? DescrizioneStato { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? DataStato { get; set; }
}
