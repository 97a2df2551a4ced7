using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace APWEntityARCH.Models;

/// <summary>
/// The view vw_D_Archiviazione over D_Archiviazione: read only. The file of a row is at
/// ArchPath\PiCf\Cofi\AnnoMese\GuidFile on the share, or in Filearch.
/// </summary>
[Keyless]
public class VwDArchiviazione
{
    [Column("ID")]
    public int Id { get; set; }

    public int CodErogante { get; set; }

    [StringLength(16)]
    public string? PiCf { get; set; }

    public int? CodDipendente { get; set; }

    [StringLength(100)]
    public string? Cogd { get; set; }

    [StringLength(100)]
    public string? Nomd { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    [StringLength(6)]
    public string? AnnoMese { get; set; }

    [StringLength(10)]
    public string? TipoDoc { get; set; }

    [StringLength(255)]
    public string? NomeFile { get; set; }

    public Guid? GuidFile { get; set; }

    public byte[]? Filearch { get; set; }
}
