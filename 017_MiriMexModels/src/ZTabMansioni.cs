/*
 * Maps one row of the Z_TabMansioni table for Entity Framework Core, keyed jointly by CodErogante,
 * AnnoMese and Idmans in that order. The StringLength values set column sizes and validation
 * limits. Only the three key properties are non-nullable.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Idmans")]
[Table("Z_TabMansioni")]
public class ZTabMansioni
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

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
    /// Single-precision float, unlike the double value columns of ZTabO1m.
    /// </summary>
    public float? Minimo { get; set; }

    [StringLength(20)]
    public string? CodCont { get; set; }

    [Column("DescENPALS")]
    [StringLength(150)]
    public string? DescEnpals { get; set; }

    [StringLength(20)]
    public string? Categoria { get; set; }

    [Column("COD_Livello")]
    [StringLength(6)]
    public string? CodLivello { get; set; }
}
