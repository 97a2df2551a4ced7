/*
 * Keyless EF Core read model joining an activity row with its user, provider, quantity, period,
 * invoicing details and three prices; rows are queried only, never tracked or saved.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class VwGfAttivitaSvolte
{
    [StringLength(30)]
    public string Utente { get; set; } = null!;

    [StringLength(20)]
    public string Erogante { get; set; } = null!;

    /// <summary>
    /// smalldatetime keeps minute precision, so seconds never appear in DataInserimento; the space
    /// in the column name needs [Column].
    /// </summary>
    [Column("Data Inserimento", TypeName = "smalldatetime")]
    public DateTime DataInserimento { get; set; }

    /// <summary>
    /// The accented identifier Quantità is used as-is and maps to a column of the same name.
    /// </summary>
    public int? Quantità { get; set; }

    [StringLength(10)]
    public string? Periodo { get; set; }

    [StringLength(2000)]
    public string? Nota { get; set; }

    public bool? Fatturato { get; set; }

    /// <summary>
    /// The column name contains a degree sign and a space, so it is bound explicitly to NFattura.
    /// </summary>
    [Column("N° Fattura")]
    [StringLength(50)]
    public string? NFattura { get; set; }

    [Column("Data Fattura", TypeName = "smalldatetime")]
    public DateTime? DataFattura { get; set; }

    /// <summary>
    /// IdUtente, CodErogante and Id are non-nullable ints, so a NULL from the source fails
    /// materialization.
    /// </summary>
    public int IdUtente { get; set; }

    public int CodErogante { get; set; }

    [Column("ID")]
    public int Id { get; set; }

    [StringLength(50)]
    public string? Attivita { get; set; }

    public bool? IsPeriodo { get; set; }

    /// <summary>
    /// These price columns use underscores, unlike the spaced names in VwGfAttivitaListino.
    /// </summary>
    [Column("Prezzo_Standard")]
    public double? PrezzoStandard { get; set; }

    [Column("Prezzo_Listino")]
    public double? PrezzoListino { get; set; }

    [Column("Prezzo_Applicato")]
    public double? PrezzoApplicato { get; set; }
}
