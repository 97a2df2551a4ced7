/*
 * EF Core entity for dbo.T_TipiDocumento with an optional Tipo of up to 50 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TipiDocumento", Schema = "dbo")]
public partial class TTipiDocumento
{
    /// <summary>
    /// The integer key is exposed as Idtipo and mapped to the column IDTipo.
    /// </summary>
    [Key]
    [Column("IDTipo")]
    public int Idtipo { get; set; }

    [StringLength(50)]
    public string? Tipo { get; set; }
}
