/*
 * Keyless read-only row carrying the StoricoBrani fields except Importato. Here Isrc is declared
 * non-nullable, and EF Core never tracks these rows.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwStoricoBrani
{
    /// <summary>
    /// This is not a key here, so rows with equal ID values are materialized as separate objects.
    /// </summary>
    [Column("ID")]
    public int Id { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime DataInserimento { get; set; }

    public int Quantita { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? PeriodoDal { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? PeriodoAl { get; set; }

    [StringLength(50)]
    public string? CodLabelCopy { get; set; }

    [Column("ISRC")]
    [StringLength(50)]
    public string Isrc { get; set; } = null!;
}
