/*
 * Maps the Z_CampiDP table, one row per CodErogante and IDDP pair, with a description and two
 * one-character text fields.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Iddp")]
[Table("Z_CampiDP")]
public class ZCampiDp
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDDP")]
    public int Iddp { get; set; }

    [StringLength(26)]
    public string? Deco { get; set; }

    [StringLength(1)]
    public string? Tipo { get; set; }

    /// <summary>
    /// The database column is the lower-case f1, so renaming the property must keep this mapping.
    /// </summary>
    [Column("f1")]
    [StringLength(1)]
    public string? F1 { get; set; }
}
