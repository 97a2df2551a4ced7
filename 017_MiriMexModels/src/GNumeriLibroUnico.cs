/*
 * Maps G_NumeriLibroUnico for Entity Framework Core; each row is keyed by Numced, AnnoMese and
 * CodErogante in that order and carries optional period, date, type and location fields.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

/// <summary>
/// Numeri dei Libri Unici
/// </summary>
[PrimaryKey("Numced", "AnnoMese", "CodErogante")]
[Table("G_NumeriLibroUnico")]
public partial class GNumeriLibroUnico
{
    /// <summary>
    /// Codice Anno+Mese
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int Numced { get; set; }

    [Key]
    public int CodErogante { get; set; }

    [StringLength(10)]
    public string? Periodo { get; set; }

    /// <summary>
    /// smalldatetime stores time to the minute, so any seconds in Data are rounded when saved.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    public int? Tipo { get; set; }

    [StringLength(10)]
    public string? CodSede { get; set; }

    [StringLength(2)]
    public string? Prov { get; set; }

    public int? Filiale { get; set; }

    public int? CodPercipiente { get; set; }
}
