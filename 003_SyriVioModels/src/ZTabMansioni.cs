// ZTabMansioni: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// The primary key is the pair CodErogante, Idmans, in that order. The same Idmans can appear once
/// under each CodErogante, but the pair itself cannot repeat.
/// </summary>
[PrimaryKey("CodErogante", "Idmans")]
[Table("Z_TabMansioni")]
public class ZTabMansioni
{

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// [Column] sets the stored name IDMans, whose casing differs from the property name.
    /// </summary>
    [Key]
    [Column("IDMans")]
    public int Idmans { get; set; }

    [StringLength(255)]
    public string? DeMa { get; set; }

    [StringLength(3)]
    public string? CodEnpals { get; set; }

    [StringLength(5)]
    public string? Livello { get; set; }

    /// <summary>
    /// A nullable single-precision float, so a row may leave it unset.
    /// </summary>
    public float? Minimo { get; set; }

    [StringLength(20)]
    public string? CodCont { get; set; }

    [Column("DescENPALS")]
    [StringLength(150)]
    public string? DescEnpals { get; set; }

    [StringLength(20)]
    public string? Categoria { get; set; }

    /// <summary>
    /// Stored as COD_Livello, holding at most 6 characters, one more than Livello allows.
    /// </summary>
    [Column("COD_Livello")]
    [StringLength(6)]
    public string? CodLivello { get; set; }
}
