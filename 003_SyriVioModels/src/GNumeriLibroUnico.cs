// GNumeriLibroUnico: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Numeri dei Libri Unici
/// </summary>
[PrimaryKey("Numced", "CodErogante")]
[Table("G_NumeriLibroUnico")]
public partial class GNumeriLibroUnico
{

    [Key]
    public int Numced { get; set; }

    [Key]
    public int CodErogante { get; set; }

    [StringLength(10)]
    public string? Periodo { get; set; }

    /// <summary>
    /// SQL Server smalldatetime rounds to the minute and covers only 1900 to 2079. Values outside
    /// that range fail on save.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    public int? Tipo { get; set; }

    [StringLength(10)]
    public string? CodSede { get; set; }

    /// <summary>
    /// The value holds a two-character code and is not checked.
    /// </summary>
    [StringLength(2)]
    public string? Prov { get; set; }

    public int? Filiale { get; set; }

    public int? CodPercipiente { get; set; }
}
