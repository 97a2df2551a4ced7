/*
 * Keyless EF Core entity pairing an erogante code with an optional byte array; EF Core never
 * tracks or saves it.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Keyless]
public class ZTabPersonaliExPeriodi
{
    public int CodErogante { get; set; }

    [Column("SHA")]
    [MaxLength(8000)]
    public byte[]? Sha { get; set; }
}
