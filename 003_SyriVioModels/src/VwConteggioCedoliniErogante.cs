/*
 * Has the same shape as VwConteggioCedolini plus a required CodErogante, so each row also names a
 * CodErogante alongside its Anno and count.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;

namespace SyriVio.Models;

[Keyless]
public partial class VwConteggioCedoliniErogante
{
    [StringLength(4)]
    public string? Anno { get; set; }

    public int CodErogante { get; set; }

    public int? NumElaborazioni { get; set; }
}
