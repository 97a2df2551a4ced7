/*
 * EF Core entity for dbo.T_TipoCIG holding an optional Codice (50 characters) and Descrizione (255
 * characters).
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TipoCIG", Schema = "dbo")]
public partial class TTipoCig
{
    /// <summary>
    /// The primary key is a float exposed as Id and mapped to the column ID.
    /// </summary>
    [Key]
    [Column("ID")]
    public float Id { get; set; }

    [StringLength(50)]
    public string? Codice { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
