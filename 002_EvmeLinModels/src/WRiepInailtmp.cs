using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

/// <summary>
/// Tabella di comodo per ZIUT
/// </summary>
[Table("W_RiepINAILTMP", Schema = "dbo")]
public class WRiepInailtmp
{
    /// <summary>
    /// Id Utente
    /// </summary>
    [Key]
    public int IdUtente { get; set; }

    /// <summary>
    /// Numero Riga
    /// </summary>
    [Key]
    public int Nuri { get; set; }

    /// <summary>
    /// Only IdUtente and Nuri form the key, so Codice can repeat across rows.
    /// </summary>
    public int? Codice { get; set; }

    [StringLength(10)]
    public string? Periodo { get; set; }

    /// <summary>
    /// This is smalldatetime: minute precision, valid from 1900-01-01 to 2079-06-06.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    public int? Inizio { get; set; }

    public int? Fine { get; set; }

    public int? Tipo { get; set; }
}
