/*
 * EF Core entity for dbo.T_TabPrevCompl with optional Denomi (50 characters) and CoFi (16
 * characters).
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace EvmeLin.Models;

[Table("T_TabPrevCompl", Schema = "dbo")]
public partial class TTabPrevCompl
{
    /// <summary>
    /// The integer primary key is exposed as Idcodice but is read from and written to the column
    /// IDCodice.
    /// </summary>
    [Key]
    [Column("IDCodice")]
    public int Idcodice { get; set; }

    [StringLength(50)]
    public string? Denomi { get; set; }

    [StringLength(16)]
    public string? CoFi { get; set; }
}
