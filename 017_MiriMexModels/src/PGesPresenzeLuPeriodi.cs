/*
 * Maps P_GesPresenzeLU_Periodi rows, whose key is the PGesPresenzeLuDate key with Codi added. Each
 * row is tied to a binary SHA value of the same size as the key of PGesPresenzeLuCausali.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Peri", "CodDipendente", "Codi")]
[Table("P_GesPresenzeLU_Periodi")]
public partial class PGesPresenzeLuPeriodi
{
    /// <summary>
    /// AnnoMese is declared first but is the second key column, because the PrimaryKey attribute's
    /// argument order sets the composite key.
    /// </summary>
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

    [Key]
    public int Codi { get; set; }

    [Column("SHA")]
    [MaxLength(50)]
    public byte[] Sha { get; set; } = null!;
}
