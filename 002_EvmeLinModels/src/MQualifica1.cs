/*
 * Maps dbo.M_Qualifica1 rows to an EF Core entity, keyed by a Codice of up to 50 characters, with
 * a long and a short description.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("M_Qualifica1", Schema = "dbo")]
public partial class MQualifica1
{
    [Key]
    [StringLength(50)]
    public string Codice { get; set; } = null!;

    /// <summary>
    /// Both descriptions may be null; only Codice is required.
    /// </summary>
    [StringLength(255)]
    public string? Descrizione { get; set; }

    [StringLength(100)]
    public string? DescBreve { get; set; }
}
