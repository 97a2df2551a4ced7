/*
 * Keyless EF Core row shape that pairs a CoFi code with a LabelCopy's code, title, date and
 * TipoSupporto, plus an ISRC. EF Core reads these rows but never tracks or saves them.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwArtistiLabelCopy
{
    [StringLength(16)]
    public string? CoFi { get; set; }

    [StringLength(50)]
    public string CodLabelCopy { get; set; } = null!;

    [StringLength(255)]
    public string? Titolo { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    [StringLength(50)]
    public string? TipoSupporto { get; set; }

    [Column("ISRC")]
    [StringLength(50)]
    public string? Isrc { get; set; }
}
