using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Variabili di programma dei DP salvate in DPPeriodi: salvataggio delle variabili di programma dei DP,
/// per la stampa successiva dei prospetti contabili
/// </summary>
[PrimaryKey("CodErogante", "AnnoMese", "CodDipendente", "CodVm")]
[Table("Z_VarDP")]
public class ZVarDp
{
    /// <summary>
    /// One program variable value per employee and variable code in each month and provider.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    [Key]
    [Column("CodVM")]
    public int CodVm { get; set; }

    /// <summary>
    /// Nullable double, so a missing value is NULL rather than zero.
    /// </summary>
    [Column("ValoreVM")]
    public double? ValoreVm { get; set; }
}
