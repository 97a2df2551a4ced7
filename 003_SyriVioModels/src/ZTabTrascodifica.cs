/*
 * Maps Z_TabTrascodifica, keyed by erogante and a one-character IDli code, with an optional
 * description of up to ten characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[Table("Z_TabTrascodifica")]
[PrimaryKey("CodErogante", "Idli")]
public class ZTabTrascodifica
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDli")]
    [StringLength(1)]
    public string Idli { get; set; } = null!;

    [StringLength(10)]
    public string? Deli { get; set; }
}
