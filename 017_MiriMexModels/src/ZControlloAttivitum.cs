/*
 * Maps a row of Z_ControlloAttivita for Entity Framework Core, one row per AnnoMese, CodErogante
 * and Peri, holding seven nullable flags.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_ControlloAttivita")]
[PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(Peri))]
public class ZControlloAttivitum
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [StringLength(6)]
    public string Peri { get; set; } = null!;

    /// <summary>
    /// Each flag is a nullable bool, so a row can hold true, false or null. Some Column attributes
    /// map the property names to upper-case column names, such as StampaLUL.
    /// </summary>
    public bool? Elaborazione { get; set; }

    [Column("StampaLUL")]
    public bool? StampaLul { get; set; }

    public bool? F24 { get; set; }

    [Column("UniEMENS")]
    public bool? UniEmens { get; set; }

    public bool? CopiaStorico { get; set; }

    public bool? Chiusura { get; set; }

    [Column("INAIL")]
    public bool? Inail { get; set; }
}
