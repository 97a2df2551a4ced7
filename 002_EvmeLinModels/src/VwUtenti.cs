/*
 * Keyless EF Core read model exposing IdUtente with a required UserName of at most 30 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[Keyless]
public partial class VwUtenti
{
    public int IdUtente { get; set; }

    [StringLength(30)]
    public string UserName { get; set; } = null!;
}
