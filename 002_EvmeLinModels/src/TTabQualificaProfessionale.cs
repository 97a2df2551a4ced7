/*
 * EF Core entity for dbo.T_TabQualificaProfessionale, keyed by the string Codice of at most 255
 * characters, with an optional description and validity bounds.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabQualificaProfessionale", Schema = "dbo")]
public partial class TTabQualificaProfessionale
{
    /// <summary>
    /// The key is non-nullable; the null! initializer only silences the compiler until EF Core
    /// loads or the caller assigns a value.
    /// </summary>
    [Key]
    [StringLength(255)]
    public string Codice { get; set; } = null!;

    [StringLength(255)]
    public string? Descrizione { get; set; }

    /// <summary>
    /// DataInizio and DataFine are text of at most 10 characters, not DateTime, so any date
    /// comparison must parse them first.
    /// </summary>
    [StringLength(10)]
    public string? DataInizio { get; set; }

    [StringLength(10)]
    public string? DataFine { get; set; }
}
