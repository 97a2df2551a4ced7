/*
 * Maps StoricoBrani as an EF Core entity keyed by an int ID. Each row records a quantity with an
 * insertion date, an optional period and LabelCopy code, and a link to Brani through ISRC.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("StoricoBrani")]
public class StoricoBrani
{
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [Column("ISRC")]
    [StringLength(50)]
    public string? Isrc { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime DataInserimento { get; set; }

    public int Quantita { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? PeriodoDal { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? PeriodoAl { get; set; }

    [StringLength(50)]
    public string? CodLabelCopy { get; set; }

    public bool? Importato { get; set; }

    /// <summary>
    /// This navigation is nullable, so a row whose Isrc is null has no related Brani.
    /// </summary>
    [ForeignKey("Isrc")]
    [InverseProperty("StoricoBranis")]
    public virtual Brani? IsrcNavigation { get; set; }
}
