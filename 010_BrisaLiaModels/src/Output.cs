/*
 * Maps the Output table as an EF Core entity with an int ID key, an ISRC, two nullable double
 * amounts, Fascia and Periodo values, dates, PiCf/CoFi codes and Pagato/Periodico flags.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("Output")]
public class Output
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [Column("ISRC")]
    [StringLength(50)]
    public string? Isrc { get; set; }

    public int CodiceFascia { get; set; }

    public double? ImponibileConvenzionale { get; set; }

    public double? ContributoSalaIncisione { get; set; }

    /// <summary>
    /// smalldatetime keeps only whole minutes: 10:15:29 is stored as 10:15, and 10:15:30 as 10:16.
    /// </summary>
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
