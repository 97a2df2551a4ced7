/*
 * Maps the Z_ControlloAttivita table, holding one row per CodErogante and Peri pair with seven
 * nullable yes/no columns.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Peri")]
[Table("Z_ControlloAttivita")]
public class ZControlloAttivitum
{
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// The key string is limited to six characters, so a longer Peri value fails validation or
    /// exceeds the column length.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string Peri { get; set; } = null!;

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
