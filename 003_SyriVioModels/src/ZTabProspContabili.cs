/*
 * Maps Z_TabProspContabili: each prospetto ID under an erogante has an optional description of at
 * most 30 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_TabProspContabili")]
[PrimaryKey("CodErogante", "Idprospetto")]
public class ZTabProspContabili
{
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// The IDProspetto column is exposed under the C# name Idprospetto.
    /// </summary>
    [Key]
    [Column("IDProspetto")]
    public int Idprospetto { get; set; }

    [StringLength(30)]
    public string? DescProspetto { get; set; }
}
