/*
 * Keyless, read-only EF Core shape for a view row: queries fill it, and the context neither tracks
 * nor saves it. All columns except CodErogante and Matr are nullable. The Column attributes pin
 * the lowercase-prefixed names pNasc and dNasc and give the SQL type of each date field.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations.Schema;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwTabLibroMatricola
{
    public int CodErogante { get; set; }

    public int Matr { get; set; }

    public bool? Flst { get; set; }

    public int? CodDipendente { get; set; }

    [StringLength(40)]
    public string? Cogd { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    [StringLength(40)]
    public string? Nomd { get; set; }

    [StringLength(40)]
    public string? Nasc { get; set; }

    [Column("pNasc")]
    [StringLength(2)]
    public string? PNasc { get; set; }

    /// <summary>
    /// smalldatetime holds whole minutes from 1900-01-01 to 2079-06-06, so values arrive with
    /// seconds already rounded (10:15:40 is stored as 10:16).
    /// </summary>
    [Column("dNasc", TypeName = "smalldatetime")]
    public DateTime? DNasc { get; set; }

    [StringLength(40)]
    public string? Indd { get; set; }

    [StringLength(40)]
    public string? Cmre { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Inizio { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Fine { get; set; }

    [StringLength(20)]
    public string? Cate { get; set; }

    [StringLength(15)]
    public string? Ente { get; set; }

    [StringLength(10)]
    public string? Maen { get; set; }

    [StringLength(40)]
    public string? ComComu { get; set; }

    [StringLength(15)]
    public string? ComNume { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? ComData { get; set; }

    [StringLength(1000)]
    public string? Annotazioni { get; set; }

    [StringLength(20)]
    public string? Retribuzione { get; set; }

    [StringLength(20)]
    public string? Livello { get; set; }

    public int? CodProduzione { get; set; }

    /// <summary>
    /// A short rather than a bool, so callers test its numeric value, not a flag.
    /// </summary>
    public short? Annullato { get; set; }

    [StringLength(30)]
    public string? Utente { get; set; }
}
