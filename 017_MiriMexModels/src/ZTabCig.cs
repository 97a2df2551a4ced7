/*
 * Maps a row of Z_TabCIG as an EF Core entity keyed by CodErogante, AnnoMese and Idcig (column
 * IDCIG). Its nullable text, int and single-precision float columns carry no behaviour of their
 * own.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Idcig")]
[Table("Z_TabCIG")]
public partial class ZTabCig
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [Column("IDCIG")]
    public int Idcig { get; set; }

    [StringLength(50)]
    public string? Autorizzazione { get; set; }

    [StringLength(50)]
    public string? Codice { get; set; }

    /// <summary>
    /// Dp, Cigcong and CtrAdd are float, which keeps about seven significant digits. For example,
    /// 1234567.89 reads back as 1234567.875.
    /// </summary>
    [Column("DP")]
    public float? Dp { get; set; }

    public int? NoTicket { get; set; }

    [Column("CIGCong")]
    public float? Cigcong { get; set; }

    public float? CtrAdd { get; set; }

    /// <summary>
    /// PeriodoDal, PeriodoAl and DataAutorizzazione are plain strings of up to 10 characters. Any
    /// sorting or comparison on them follows text order, and no format is checked.
    /// </summary>
    [StringLength(10)]
    public string? PeriodoDal { get; set; }

    [StringLength(10)]
    public string? PeriodoAl { get; set; }

    [StringLength(10)]
    public string? DataAutorizzazione { get; set; }

    [StringLength(4)]
    public string? CodCausUniemens { get; set; }

    [StringLength(4)]
    public string? CodCausAdd { get; set; }
}
