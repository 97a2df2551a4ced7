/*
 * EF Core entity for dbo.T_TabOEDes, whose name the [Table] attribute sets, so it need not match
 * the class name: a short key Nuri and an optional Descri of at most 50 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabOEDes", Schema = "dbo")]
public partial class TTabOede
{
    [Key]
    public short Nuri { get; set; }

    [StringLength(50)]
    public string? Descri { get; set; }
}
