/*
 * Maps ParametriRetribuzione keyed by the Fascia and Data pair, so each Fascia can have one row
 * per date. The other four columns are nullable.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("ParametriRetribuzione")]
public class ParametriRetribuzione
{
    [Key]
    public int Fascia { get; set; }

    [Key]
    [Column(TypeName = "smalldatetime")]
    public DateTime Data { get; set; }

    public int? VenditeDa { get; set; }

    public int? VenditeA { get; set; }

    public double? CompensoPerBrano { get; set; }

    public double? ContribuzioneSociale { get; set; }
}
