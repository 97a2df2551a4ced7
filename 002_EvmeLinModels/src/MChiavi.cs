/*
 * Maps dbo.M_Chiavi rows to an EF Core entity, each a required Tipo and an optional Chiave under a
 * Tabella/Id key pair.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("M_Chiavi", Schema = "dbo")]
public partial class MChiavi
{
    [Key]
    public int Tabella { get; set; }

    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(50)]
    public string? Chiave { get; set; }

    /// <summary>
    /// Non-nullable, so EF Core treats the column as required. The null! initializer only silences
    /// the compiler until a value is set or read.
    /// </summary>
    [StringLength(50)]
    public string Tipo { get; set; } = null!;
}
