/*
 * EF Core entity keyed by CodLabelCopy plus a 10-character Data string. It has no [Table]
 * attribute, so its table name comes from EF Core conventions.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

public class RilevamentoVenditum
{
    [Key]
    [StringLength(50)]
    public string CodLabelCopy { get; set; } = null!;

    [Key]
    [StringLength(10)]
    public string Data { get; set; } = null!;

    [StringLength(10)]
    public string? DataRilevamento { get; set; }

    public int? Quantita { get; set; }

    /// <summary>
    /// This navigation is non-nullable, so every row requires a LabelCopy whose key matches
    /// CodLabelCopy.
    /// </summary>
    [ForeignKey("CodLabelCopy")]
    [InverseProperty("RilevamentoVendita")]
    public virtual LabelCopy CodLabelCopyNavigation { get; set; } = null!;
}
