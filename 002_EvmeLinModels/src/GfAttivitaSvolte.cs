/*
 * Maps GF_AttivitaSvolte rows under an int ID, each recording who inserted it, when, for which
 * CodErogante, an activity text, quantity, note, period data, invoice fields and three prices.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Table("GF_AttivitaSvolte", Schema = "dbo")]
public partial class GfAttivitaSvolte
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    /// <summary>
    /// CodErogante, DataInserimento and IdUtente are non-nullable, so they map to required columns
    /// and a new instance starts them at 0 or DateTime.MinValue.
    /// </summary>
    public int CodErogante { get; set; }

    /// <summary>
    /// Set this before saving: its default DateTime.MinValue lies outside the smalldatetime range,
    /// and the save fails.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime DataInserimento { get; set; }

    public int IdUtente { get; set; }

    [StringLength(50)]
    public string? Attivita { get; set; }

    public int? Quantita { get; set; }

    [StringLength(2000)]
    public string? Nota { get; set; }

    public bool? IsPeriodo { get; set; }

    [StringLength(10)]
    public string? Periodo { get; set; }

    public bool? Fatturato { get; set; }

    [StringLength(50)]
    public string? FatturaNumero { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? FatturaData { get; set; }

    /// <summary>
    /// The three prices are independent nullable doubles, and nothing here derives one from
    /// another.
    /// </summary>
    [Column("Prezzo_Standard")]
    public double? PrezzoStandard { get; set; }

    [Column("Prezzo_Listino")]
    public double? PrezzoListino { get; set; }

    [Column("Prezzo_Applicato")]
    public double? PrezzoApplicato { get; set; }
}
