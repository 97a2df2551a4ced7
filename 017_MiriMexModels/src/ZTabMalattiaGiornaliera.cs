/*
 * Maps each row of the Z_TabMalattiaGiornaliera table for Entity Framework Core, where one row is
 * identified by AnnoMese, CodErogante, Idpratica and Data together.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

/// <summary>
/// The property order here sets the column order of the composite primary key.
/// </summary>
[PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(Idpratica), nameof(Data))]
[Table("Z_TabMalattiaGiornaliera")]
public class ZTabMalattiaGiornaliera
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDPratica")]
    public int Idpratica { get; set; }

    [Key]
    public DateOnly Data { get; set; }

    public int CodDipendente { get; set; }

    public int? TipoCoperturaGiorno { get; set; }

    /// <summary>
    /// Nullable, unlike Idpratica, so a row may have no value here.
    /// </summary>
    [Column("IDPraticaIniziale")]
    public int? IdpraticaIniziale { get; set; }
}
