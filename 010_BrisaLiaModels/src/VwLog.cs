/*
 * Keyless read-only row with the same fields as ERegistroEventi plus NomeUtente, CognomeNome and
 * Evento. PiCf and NomeUtente are declared non-nullable.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwLog
{
    [Column(TypeName = "datetime")]
    public DateTime? Data { get; set; }

    /// <summary>
    /// The database column name contains a space, so this Column attribute alone binds it to the
    /// property. Renaming the property keeps the mapping; changing the attribute's text breaks it.
    /// </summary>
    [Column("Nome utente")]
    [StringLength(30)]
    public string NomeUtente { get; set; } = null!;

    [Column("ID Evento")]
    public short? IdEvento { get; set; }

    [StringLength(200)]
    public string? Descrizione { get; set; }

    [StringLength(2000)]
    public string? Dettaglio { get; set; }

    public bool? Errore { get; set; }

    [StringLength(16)]
    public string PiCf { get; set; } = null!;

    [Column("Cognome Nome")]
    [StringLength(81)]
    public string? CognomeNome { get; set; }

    [StringLength(16)]
    public string? Cf { get; set; }

    [Column("IDRegistro")]
    public int Idregistro { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }

    [StringLength(50)]
    public string? Evento { get; set; }
}
