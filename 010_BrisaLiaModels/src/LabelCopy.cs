/*
 * Maps the LabelCopy table as an EF Core entity keyed by CodLabelCopy, with a title, two
 * smalldatetime dates, TipoSupporto and TipoAcquisizione codes, and a user id.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace BrisaLia.Models;

[Table("LabelCopy")]
public class LabelCopy
{
    [Key]
    [StringLength(50)]
    public string CodLabelCopy { get; set; } = null!;

    [StringLength(255)]
    public string? Titolo { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    [StringLength(50)]
    public string? TipoSupporto { get; set; }

    [Column("Data_Modifica", TypeName = "smalldatetime")]
    public DateTime? DataModifica { get; set; }

    [Column("Tipo_Acquisizione")]
    [StringLength(10)]
    public string? TipoAcquisizione { get; set; }

    [Column("IDUtente")]
    public int? Idutente { get; set; }

    /// <summary>
    /// This is the inverse of RilevamentoVenditum.CodLabelCopyNavigation. Because it is a HashSet,
    /// adding the same instance twice keeps only one entry.
    /// </summary>
    [InverseProperty("CodLabelCopyNavigation")]
    public virtual ICollection<RilevamentoVenditum> RilevamentoVendita { get; set; } = new HashSet<RilevamentoVenditum>();
}
