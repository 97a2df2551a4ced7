/*
 * Keyless read-only row tying a required ISRC to an optional smalldatetime date and a CoFi code.
 * EF Core never tracks these rows.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwBraniCantanti
{
    [Column("ISRC")]
    [StringLength(50)]
    public string Isrc { get; set; } = null!;

    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    [StringLength(16)]
    public string? CoFi { get; set; }
}
