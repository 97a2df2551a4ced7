/*
 * Describes rows of a keyless Entity Framework Core type with the same properties as
 * PGesPresenzeLu01 and PGesPresenzeLu02, but with no key and no Table attribute. Without a key, EF
 * Core can read these rows in queries but does not track them, so inserts, updates and deletes
 * cannot go through this type.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

/// <summary>
/// Because the type is keyless, two rows with equal AnnoMese, CodErogante, Peri, CodDipendente and
/// Codi are not merged and come back as separate objects.
/// </summary>
[Keyless]
public class PGesPresenzeLu
{
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    public int CodErogante { get; set; }

    /// <summary>
    /// Peri holds up to seven characters and, like AnnoMese, is initialised with null! only to
    /// satisfy the compiler, while materialised rows get their value from the database.
    /// </summary>
    [StringLength(7)]
    public string Peri { get; set; } = null!;

    public int CodDipendente { get; set; }
    /// <summary>
    /// Codi is an int here, unlike the ten-character string Codi of PContPresenze10.
    /// </summary>
    public int Codi { get; set; }

    // Colonne float nullable
    [Column("tVmor")]
    public float? TVmor { get; set; }

    [Column("tVmgg")]
    public float? TVmgg { get; set; }

    // Colonne g01…g31 nvarchar(5) → stringhe nullable
    [Column("g01"), StringLength(5)] public string? G01 { get; set; }
    [Column("g02"), StringLength(5)] public string? G02 { get; set; }
    [Column("g03"), StringLength(5)] public string? G03 { get; set; }
    [Column("g04"), StringLength(5)] public string? G04 { get; set; }
    [Column("g05"), StringLength(5)] public string? G05 { get; set; }
    [Column("g06"), StringLength(5)] public string? G06 { get; set; }
    [Column("g07"), StringLength(5)] public string? G07 { get; set; }
    [Column("g08"), StringLength(5)] public string? G08 { get; set; }
    [Column("g09"), StringLength(5)] public string? G09 { get; set; }
    [Column("g10"), StringLength(5)] public string? G10 { get; set; }
    [Column("g11"), StringLength(5)] public string? G11 { get; set; }
    [Column("g12"), StringLength(5)] public string? G12 { get; set; }
    [Column("g13"), StringLength(5)] public string? G13 { get; set; }
    [Column("g14"), StringLength(5)] public string? G14 { get; set; }
    [Column("g15"), StringLength(5)] public string? G15 { get; set; }
    [Column("g16"), StringLength(5)] public string? G16 { get; set; }
    [Column("g17"), StringLength(5)] public string? G17 { get; set; }
    [Column("g18"), StringLength(5)] public string? G18 { get; set; }
    [Column("g19"), StringLength(5)] public string? G19 { get; set; }
    [Column("g20"), StringLength(5)] public string? G20 { get; set; }
    [Column("g21"), StringLength(5)] public string? G21 { get; set; }
    [Column("g22"), StringLength(5)] public string? G22 { get; set; }
    [Column("g23"), StringLength(5)] public string? G23 { get; set; }
    [Column("g24"), StringLength(5)] public string? G24 { get; set; }
    [Column("g25"), StringLength(5)] public string? G25 { get; set; }
    [Column("g26"), StringLength(5)] public string? G26 { get; set; }
    [Column("g27"), StringLength(5)] public string? G27 { get; set; }
    [Column("g28"), StringLength(5)] public string? G28 { get; set; }
    [Column("g29"), StringLength(5)] public string? G29 { get; set; }
    [Column("g30"), StringLength(5)] public string? G30 { get; set; }
    [Column("g31"), StringLength(5)] public string? G31 { get; set; }

    // Altri campi nullable
    [StringLength(16)]
    public string? Cofi { get; set; }

    /// <summary>
    /// Blocco is a nullable bool, so code reading it must handle null as well as true and false.
    /// </summary>
    public bool? Blocco { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
