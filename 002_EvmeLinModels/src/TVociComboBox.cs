/*
 * EF Core entity for dbo.T_VociComboBox: an integer key plus four optional text columns (Oggetto,
 * Valore, Descrizione, Annotazioni), each capped at 255 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_VociComboBox", Schema = "dbo")]
public partial class TVociComboBox
{
    /// <summary>
    /// The property name ID already matches the column, so no [Column] attribute is needed.
    /// </summary>
    [Key]
    public int ID { get; set; }

    [StringLength(255)]
    public string? Oggetto { get; set; }

    [StringLength(255)]
    public string? Valore { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }

    [StringLength(255)]
    public string? Annotazioni { get; set; }
}
