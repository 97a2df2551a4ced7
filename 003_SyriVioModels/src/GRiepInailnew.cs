// GRiepInailnew: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Riepilogo INAIL id C53
/// </summary>
[PrimaryKey("NumCed", "CodErogante")]
[Table("G_RiepINAILNew")]
public partial class GRiepInailnew
{

    /// <summary>
    /// The property is spelled NumCed, unlike Numced in GNumeriLibroUnico, although both lead their
    /// keys.
    /// </summary>
    [Key]
    public int NumCed { get; set; }

    [Key]
    public int CodErogante { get; set; }

    [StringLength(10)]
    public string? Periodo { get; set; }

    /// <summary>
    /// This is smalldatetime, with minute precision and a range of 1900 to 2079, as in
    /// GNumeriLibroUnico.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Data { get; set; }

    public int? Tipo { get; set; }

    [StringLength(10)]
    public string? CodSede { get; set; }

    [StringLength(2)]
    public string? Prov { get; set; }

    /// <summary>
    /// Unlike GNumeriLibroUnico, this table has no CodPercipiente column.
    /// </summary>
    public int? Filiale { get; set; }
}
