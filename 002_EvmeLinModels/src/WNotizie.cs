/*
 * Maps dbo.W_Notizie, where each news item is identified by the pair of user id and an
 * 11-character Codice, and carries a title, a link and nullable read and deleted flags.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

/// <summary>
/// Table Notizie
/// </summary>
[Table("W_Notizie", Schema = "dbo")]
public class WNotizie
{
    [Key]
    public int IdUtente { get; set; }

    /// <summary>
    /// codice  unico per ogni notizia
    /// </summary>
    [Key]
    [StringLength(11)]
    public string Codice { get; set; } = null!;

    /// <summary>
    /// The date is kept as text of up to 50 characters, so sorting and comparing it works character
    /// by character.
    /// </summary>
    [StringLength(50)]
    public string? Data { get; set; }

    [StringLength(100)]
    public string? Titolo { get; set; }

    [StringLength(255)]
    public string? Link { get; set; }

    /// <summary>
    /// Because this is a nullable bool, null, false and true are three separate stored states.
    /// </summary>
    public bool? Letto { get; set; }

    public bool? Eliminato { get; set; }
}
