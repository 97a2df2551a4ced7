/*
 * Keyless single-column shape that reads a lower-case name column of up to 128 characters into
 * Name, for read-only query results.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class RsListaDatabase
{
    [Column("name")]
    [StringLength(128)]
    public string? Name { get; set; }
}
