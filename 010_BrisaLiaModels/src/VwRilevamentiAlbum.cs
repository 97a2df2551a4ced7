/*
 * Keyless read-only row with a LabelCopy code, a required title of up to 100 characters, an
 * insertion date, a quantity and an optional PeriodoDal to PeriodoAl range.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace BrisaLia.Models;

[Keyless]
public class VwRilevamentiAlbum
{
    [StringLength(50)]
    public string CodLabelCopy { get; set; } = null!;

    [StringLength(100)]
    public string Titolo { get; set; } = null!;

    [Column(TypeName = "smalldatetime")]
    public DateTime DataInserimento { get; set; }

    public int Quantita { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? PeriodoDal { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? PeriodoAl { get; set; }
}
