/*
 * Maps Z_TabQualifiche, keyed by erogante and a one-character code, with an optional description
 * of up to 25 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_TabQualifiche")]
[PrimaryKey("CodErogante", "Codice")]
public class ZTabQualifiche
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [StringLength(1)]
    public string Codice { get; set; } = null!;

    [StringLength(25)]
    public string? Descrizione { get; set; }
}
