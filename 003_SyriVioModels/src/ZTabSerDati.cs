using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Maps Z_TabSerDati: each value is keyed by erogante, IDRi row and IDCo column, and has an
/// optional 25-character label and a nullable double amount.
/// </summary>
[Table("Z_TabSerDati")]
[PrimaryKey("CodErogante", "Idri", "Idco")]
public class ZTabSerDati
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDRi")]
    public int Idri { get; set; }

    [Key]
    [Column("IDCo")]
    public int Idco { get; set; }

    [StringLength(25)]
    public string? Deco { get; set; }

    public double? Impo { get; set; }
}
