/*
 * Maps dbo.W_tmpMalattia. Each row is keyed by its own Id and gives one user a typed code, a
 * description, a double value, two one-character flags and an optional dipendente code.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("W_tmpMalattia", Schema = "dbo")]
public class WTmpMalattium
{
    [Key]
    public int Id { get; set; }

    public int IdUtente { get; set; }

    [Column("TyDPVM")]
    [StringLength(2)]
    public string? TyDpvm { get; set; }

    /// <summary>
    /// Because Codice is a short, its values must lie between -32768 and 32767.
    /// </summary>
    public short? Codice { get; set; }

    [StringLength(255)]
    public string? Descri { get; set; }

    public double? Valore { get; set; }

    [StringLength(1)]
    public string? NoExpo { get; set; }

    [StringLength(1)]
    public string? Increm { get; set; }

    public int? CodDipendente { get; set; }
}
