/*
 * Keyless read-only row with the same columns as Output and OutputConsolidato. It has an ID, but
 * without a key EF Core never tracks these rows, so two rows with the same ID stay separate
 * objects.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwOutput
{
    [Column("ID")]
    public int Id { get; set; }

    [Column("ISRC")]
    [StringLength(50)]
    public string? Isrc { get; set; }

    public int CodiceFascia { get; set; }

    public double? ImponibileConvenzionale { get; set; }

    public double? ContributoSalaIncisione { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    public int? Fascia { get; set; }

    [StringLength(10)]
    public string? Periodo { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? DataInserimento { get; set; }

    [StringLength(16)]
    public string? PiCf { get; set; }

    [StringLength(16)]
    public string? CoFi { get; set; }

    public bool? Pagato { get; set; }

    public bool? Periodico { get; set; }
}
