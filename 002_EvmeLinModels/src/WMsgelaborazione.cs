/*
 * Maps dbo.W_MSGElaborazione, a table of processing messages. Each row has its own integer Id and
 * ties a message text, an optional error number, voce, riga and DeVo text to one user, with an
 * optional session code.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

/// <summary>
/// Table per report di Elaborazione
/// </summary>
[Table("W_MSGElaborazione", Schema = "dbo")]
public class WMsgelaborazione
{
    /// <summary>
    /// The key is this one column, so the same user can have any number of message rows.
    /// </summary>
    [Key]
    public int Id { get; set; }

    public int IdUtente { get; set; }

    [StringLength(100)]
    public string? Erogante { get; set; }

    [StringLength(100)]
    public string? Percipiente { get; set; }

    public int? Errore { get; set; }

    [StringLength(255)]
    public string? Messaggio { get; set; }

    public int? Voce { get; set; }

    public int? Riga { get; set; }

    [StringLength(255)]
    public string? DeVo { get; set; }

    /// <summary>
    /// Codice di sessione
    /// </summary>
    [StringLength(50)]
    public string? CodiceSessione { get; set; }
}
