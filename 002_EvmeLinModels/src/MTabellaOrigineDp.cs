/*
 * Maps dbo.M_Tabella Origine DP rows, keyed by an integer Origine, each with a type label, a
 * heading, free table data and a sort position.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("M_Tabella Origine DP", Schema = "dbo")]
public partial class MTabellaOrigineDp
{
    [Key]
    public int Origine { get; set; }

    [StringLength(50)]
    public string? TipoOrigine { get; set; }

    [StringLength(50)]
    public string? Intestazione { get; set; }

    /// <summary>
    /// Stored as ntext, so unlike the sized columns here it has no declared length cap.
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? DatiTabella { get; set; }

    public int? Ordinamento { get; set; }
}
