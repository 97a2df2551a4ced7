using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// One row per provider, period and employee. It is one level coarser than the sheet key, which
/// also carries Codi, so a single modification date and validation flag cover every sheet row of
/// that employee in that period.
/// </summary>
[PrimaryKey("CodErogante", "Peri", "CodDipendente")]
[Table("P_GesPresenzeLU_Date")]
public class PGesPresenzeLuDate
{
    /// <summary>
    /// Primary Key
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Periodo di riferiumento
    /// </summary>
    [Key]
    [StringLength(7)]
    public string Peri { get; set; } = null!;

    /// <summary>
    /// Primary Key
    /// </summary>
    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// Data di modifica
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? DataModifica { get; set; }

    /// <summary>
    /// La presenza è stata convalidata?
    /// </summary>
    public bool? Convalida { get; set; }
}
