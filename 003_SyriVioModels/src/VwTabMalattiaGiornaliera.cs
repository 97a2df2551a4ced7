/*
 * Keyless, read-only EF Core shape for a view row; Data is its one date-typed column, while
 * DataInizio, DataInizioOrigine, Anno and Mese are held as text.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations.Schema;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwTabMalattiaGiornaliera
{
    public int CodErogante { get; set; }

    public int CodDipendente { get; set; }

    public DateOnly Data { get; set; }

    [Column("IDPratica")]
    public int Idpratica { get; set; }

    [Column("IDPraticaPrec")]
    public int? IdpraticaPrec { get; set; }

    [Column("PUC")]
    [StringLength(25)]
    public string? Puc { get; set; }

    public int? GiorniEvento { get; set; }

    [Column("IDPraticaOrigine")]
    public int? IdpraticaOrigine { get; set; }

    /// <summary>
    /// Up to ten characters of text, so ordering and comparison go character by character, not by
    /// date.
    /// </summary>
    [StringLength(10)]
    public string? DataInizioOrigine { get; set; }

    [Column("NGiorniMalattia")]
    public int? NgiorniMalattia { get; set; }

    [Column("NGiorno")]
    public int? Ngiorno { get; set; }

    /// <summary>
    /// Non-nullable, unlike TipoCoperturaGiorno below, so every row supplies it.
    /// </summary>
    public int TipoCoperturaGiornoCalc { get; set; }

    public int? TipoCoperturaGiorno { get; set; }

    /// <summary>
    /// A double, so amounts carry binary rounding (0.1 + 0.2 is not exactly 0.3).
    /// </summary>
    public double? RetribuzionePersa { get; set; }

    [StringLength(25)]
    public string? Protocollo { get; set; }

    [StringLength(10)]
    public string? DataInizio { get; set; }

    [StringLength(4)]
    public string? Anno { get; set; }

    [StringLength(2)]
    public string? Mese { get; set; }
}
