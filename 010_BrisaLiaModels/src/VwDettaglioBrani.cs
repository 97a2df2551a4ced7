/*
 * Keyless read-only row for one ISRC with its date, title, Fascia, Contributo amount and CoFi
 * code. Only Isrc is required; every other field may come back null.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwDettaglioBrani
{
    [Column("ISRC")]
    [StringLength(50)]
    public string Isrc { get; set; } = null!;

    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    [StringLength(255)]
    public string? Titolo { get; set; }

    public int? Fascia { get; set; }

    public double? Contributo { get; set; }

    [StringLength(16)]
    public string? CoFi { get; set; }
}
