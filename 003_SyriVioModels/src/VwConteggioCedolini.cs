/*
 * Keyless, query-only EF Core shape that pairs an Anno text of up to four characters with an
 * optional NumElaborazioni count.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwConteggioCedolini
{
    [StringLength(4)]
    public string? Anno { get; set; }

    public int? NumElaborazioni { get; set; }
}
