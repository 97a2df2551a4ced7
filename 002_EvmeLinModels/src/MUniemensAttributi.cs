/*
 * Maps dbo.M_UNIEMENS_Attributi rows to an EF Core entity, keyed by Livello, Ordinamento and
 * Progressivo. Each row holds one attribute name, value, DP reference and DP origin for a Chiave
 * and Sottochiave. Livello and Ordinamento match MUniemen's key, while Progressivo separates
 * several rows under the same pair.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("M_UNIEMENS_Attributi", Schema = "dbo")]
public partial class MUniemensAttributi
{
    [Key]
    public int Livello { get; set; }

    [Key]
    public int Ordinamento { get; set; }

    [Key]
    public int Progressivo { get; set; }

    [StringLength(255)]
    public string? Chiave { get; set; }

    /// <summary>
    /// Required here, while Chiave may be null.
    /// </summary>
    [StringLength(255)]
    public string Sottochiave { get; set; } = null!;

    [StringLength(50)]
    public string? Attributo { get; set; }

    [StringLength(50)]
    public string? ValoreAttributo { get; set; }

    [Column("DPAttributo")]
    [StringLength(10)]
    public string? Dpattributo { get; set; }

    [Column("OrigineDPAttributo")]
    public int? OrigineDpattributo { get; set; }
}
