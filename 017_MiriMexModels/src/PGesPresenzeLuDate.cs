/*
 * Maps P_GesPresenzeLU_Date rows, each identified by AnnoMese, CodErogante, Peri and
 * CodDipendente. These four columns are also key columns of PGesPresenzeLuPeriodi and
 * PGesPresenzeLuTmp.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("AnnoMese", "CodErogante", "Peri", "CodDipendente")]
[Table("P_GesPresenzeLU_Date")]
public partial class PGesPresenzeLuDate
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    [StringLength(7)]
    public string Peri { get; set; } = null!;

    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// smalldatetime keeps only minutes, so 10:15:29 is stored as 10:15 and 10:15:30 as 10:16.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? DataModifica { get; set; }

    public bool? Convalida { get; set; }
}
