/*
 * Maps dbo.W_RiepINAILNewTmp. A row is identified by user id, NumCed and Codice together, and
 * carries period text, a date, a type, sede, province and filiale codes, a percipiente code and a
 * Memorizza flag.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

/// <summary>
/// Table per i dati minimi all&apos;Utente
/// </summary>
[Table("W_RiepINAILNewTmp", Schema = "dbo")]
public class WRiepInailnewTmp
{
    /// <summary>
    /// Id Utente
    /// </summary>
    [Key]
    public int IdUtente { get; set; }

    [Key]
    public int NumCed { get; set; }

    [Key]
    public int Codice { get; set; }

    [StringLength(10)]
    public string? Periodo { get; set; }

    /// <summary>
    /// smalldatetime stores time only to the minute and covers years 1900 to 2079, so seconds are
    /// rounded and dates outside that range fail on save.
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

    public bool? Memorizza { get; set; }
}
