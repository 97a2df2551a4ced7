/*
 * Maps the dbo.W_Versione table to an entity keyed by a double Versione, with three nullable
 * double columns and a Tipo of at most three characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("W_Versione", Schema="dbo")]
public class WVersione
{
    [Key]
    public double Versione { get; set; }

    [Column("VersioneSP")]
    public double? VersioneSp { get; set; }

    [Column("VersioneVW")]
    public double? VersioneVw { get; set; }

    public double? VersioneImp { get; set; }

    [StringLength(3)]
    public string? Tipo { get; set; }
}
