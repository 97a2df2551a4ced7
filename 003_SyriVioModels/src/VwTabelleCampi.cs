/*
 * Keyless, read-only EF Core shape; Column binds the lowercase object_id and name columns, and
 * both strings are declared required.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations.Schema;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwTabelleCampi
{
    [Column("object_id")]
    public int ObjectId { get; set; }

    [Column("name")]
    [StringLength(128)]
    public string Name { get; set; } = null!;

    [StringLength(128)]
    public string Campo { get; set; } = null!;
}
