/*
 * EF Core entity for dbo.T_TabOEPar, keyed by the short Nuri, with an optional Descri (26
 * characters), NumDp and Formattazione (50 characters).
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabOEPar", Schema = "dbo")]
public partial class TTabOepar
{
    [Key]
    public short Nuri { get; set; }

    [StringLength(26)]
    public string? Descri { get; set; }

    /// <summary>
    /// [Column] binds this property to the database column NumDP, whose casing differs from the
    /// property name.
    /// </summary>
    [Column("NumDP")]
    public short? NumDp { get; set; }

    [StringLength(50)]
    public string? Formattazione { get; set; }
}
