/*
 * Has the same shape as MQualifica1 for dbo.M_Qualifica2. Here both descriptions are capped at 50
 * characters, so text that fits the other table's limits may exceed these.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("M_Qualifica2", Schema = "dbo")]
public partial class MQualifica2
{
    [Key]
    [StringLength(50)]
    public string Codice { get; set; } = null!;

    [StringLength(50)]
    public string? Descrizione { get; set; }

    [StringLength(50)]
    public string? DescBreve { get; set; }
}
