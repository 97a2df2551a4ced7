/*
 * Maps a row of Z_AnaIndirizzi for Entity Framework Core. It is keyed by AnnoMese, CodErogante,
 * CodDipendente and DataInizio, so one CodDipendente can have several rows in an AnnoMese as long
 * as each has a different DataInizio.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_AnaIndirizzi")]
[PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(CodDipendente), nameof(DataInizio))]
public class ZAnaIndirizzi
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    public DateOnly DataInizio { get; set; }

    /// <summary>
    /// Nullable, so a row may have no end date; nothing here checks that it comes after DataInizio.
    /// </summary>
    public DateOnly? DataFine { get; set; }

    [StringLength(40)]
    public string? Indd { get; set; }

    [StringLength(40)]
    public string? Cmre { get; set; }

    [StringLength(2)]
    public string? Pvre { get; set; }

    [StringLength(5)]
    public string? Capd { get; set; }

    [StringLength(5)]
    public string? Coco { get; set; }

    public bool? Blocco { get; set; }
}
