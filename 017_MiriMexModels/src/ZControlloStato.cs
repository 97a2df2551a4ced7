/*
 * Maps a row of Z_ControlloStato for Entity Framework Core, one row per CodErogante and AnnoMese.
 * It holds nineteen nullable flags, F1 to F19, and one text, LibMat, of up to 30 characters.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_ControlloStato")]
[PrimaryKey(nameof(CodErogante), nameof(AnnoMese))]
public class ZControlloStato
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    public bool? F1 { get; set; }

    public bool? F2 { get; set; }

    public bool? F3 { get; set; }

    public bool? F4 { get; set; }

    public bool? F5 { get; set; }

    public bool? F6 { get; set; }

    public bool? F7 { get; set; }

    public bool? F8 { get; set; }

    public bool? F9 { get; set; }

    public bool? F10 { get; set; }

    public bool? F11 { get; set; }

    public bool? F12 { get; set; }

    public bool? F13 { get; set; }

    public bool? F14 { get; set; }

    public bool? F15 { get; set; }

    public bool? F16 { get; set; }

    public bool? F17 { get; set; }

    public bool? F18 { get; set; }

    /// <summary>
    /// LibMat sits between F18 and F19 only in the class; EF Core maps columns by name, so this
    /// position does not have to match the table's column order.
    /// </summary>
    [StringLength(30)]
    public string? LibMat { get; set; }

    public bool? F19 { get; set; }
}
