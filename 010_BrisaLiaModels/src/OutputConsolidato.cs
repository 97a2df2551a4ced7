/*
 * Maps the OutputConsolidato table with the same column names and types as Output, so a row can be
 * copied property by property between the two classes. The ID key is separate for each table.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("OutputConsolidato")]
public class OutputConsolidato
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [Column("ISRC")]
    [StringLength(50)]
    public string? Isrc { get; set; }

    public int CodiceFascia { get; set; }

    /// <summary>
    /// Stored as a double, so sums carry binary rounding: for example, 0.1 + 0.2 gives
    /// 0.30000000000000004.
    /// </summary>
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
