/*
 * EF Core entity for dbo.T_WEB whose only column, Chiave (50 characters), is also its primary key.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_WEB", Schema = "dbo")]
public partial class TWeb
{
    [Key]
    [StringLength(50)]
    public string Chiave { get; set; } = null!;
}
