/*
 * Maps a row of Z_TabCentriCosto as an EF Core entity keyed by CodErogante, AnnoMese and Idcent
 * (column IDCent). It carries the nullable text columns Decc and Cfcoobb (column CFCoobb), each up
 * to 100 characters, plus a nullable bool Turni and a nullable int GestisciOre.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Idcent")]
[Table("Z_TabCentriCosto")]
public partial class ZTabCentriCosto
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDCent")]
    public int Idcent { get; set; }

    [StringLength(100)]
    public string? Decc { get; set; }

    public bool? Turni { get; set; }

    [Column("CFCoobb")]
    [StringLength(100)]
    public string? Cfcoobb { get; set; }

    public int? GestisciOre { get; set; }
}
