// AVersione: missing from the first commit (named by the contexts of 003 and 017, and by 007 and 012).
// The one-row table A_Versione: Tipo tells which kind of database this is, Versione its version (007 copies it
// into a transitory archive's label).
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Keyless]
[Table("A_Versione")]
public class AVersione
{
    [StringLength(50)]
    public string? Tipo { get; set; }

    [StringLength(50)]
    public string? Versione { get; set; }
}
