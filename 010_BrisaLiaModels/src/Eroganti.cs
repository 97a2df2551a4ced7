/*
 * Maps the Eroganti table as an EF Core entity with two [Key] properties, so a row is identified
 * by its PiCf and CodiceAzienda pair.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("Eroganti")]
public class Eroganti
{
    [Key]
    [StringLength(16)]
    public string PiCf { get; set; } = null!;

    [Key]
    [StringLength(5)]
    public string CodiceAzienda { get; set; } = null!;

    [StringLength(255)]
    public string? RagioneSociale { get; set; }

    public bool? Preferito { get; set; }
}
