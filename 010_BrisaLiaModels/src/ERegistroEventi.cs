/*
 * Maps E_RegistroEventi as an EF Core entity keyed by the int IDRegistro column. Each row has a
 * timestamp, optional user id and PiCf/Cf codes, an event id, a description, a detail text and an
 * error flag.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("E_RegistroEventi")]
public class ERegistroEventi
{
    [Key]
    [Column("IDRegistro")]
    public int Idregistro { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? Data { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }

    [StringLength(16)]
    public string? PiCf { get; set; }

    [StringLength(16)]
    public string? Cf { get; set; }

    /// <summary>
    /// Stored as a 16-bit short, so this id can hold values only up to 32767.
    /// </summary>
    [Column("IDEvento")]
    public short? Idevento { get; set; }

    [StringLength(200)]
    public string? Descrizione { get; set; }

    [StringLength(2000)]
    public string? Dettaglio { get; set; }

    public bool? Errore { get; set; }
}
