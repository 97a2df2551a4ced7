/*
 * Keyless read-only row that gives, for each LabelCopy code and ISRC pair, a nullable int Q, a
 * Fascia and a ContribuzioneSociale amount. EF Core never tracks these rows.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwCalcolaPregresso
{
    [StringLength(50)]
    public string CodLabelCopy { get; set; } = null!;

    [Column("ISRC")]
    [StringLength(50)]
    public string Isrc { get; set; } = null!;

    public int? Q { get; set; }

    public int? Fascia { get; set; }

    public double? ContribuzioneSociale { get; set; }
}
