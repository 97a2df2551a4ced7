/*
 * Keyless EF Core type with one column, DBName, of at most 50 characters, defaulting to an empty
 * string rather than null.
 */
using System.ComponentModel.DataAnnotations;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models
{
    [Keyless]
    public partial class VwListaDB
    {
        [StringLength(50)]
        public string DBName { get; set; } = string.Empty;
    }
}
