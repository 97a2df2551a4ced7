// PContPresenze10: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// The key order here is CodErogante, Codi, CodDipendente, which differs from the declaration order
/// and from PContPresenze09's key. DbSet.Find takes values in key order, so a lookup is Find(1,
/// "X", 42), not Find(1, 42, "X"). Unlike PContPresenze09 the class is not partial, so no other
/// partial declaration can extend it.
/// </summary>
[PrimaryKey(nameof(CodErogante), nameof(Codi), nameof(CodDipendente))]
[Table("P_ContPresenze10")]
public class PContPresenze10
{

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// Key and StringLength in one attribute list act the same as separate attribute lines. Codi is
    /// a required string, initialised to null! so the compiler accepts it before EF Core fills it.
    /// </summary>
    [Key, StringLength(10)]
    public string Codi { get; set; } = null!;

    [StringLength(16)]
    public string? Cofi { get; set; }

    /// <summary>
    /// The mapping is the same as in PContPresenze09: float? becomes single-precision real, and the
    /// Column name keeps its lowercase start.
    /// </summary>
    [Column("tVmor")]
    public float? TVmor { get; set; }

    [Column("tVmgg")]
    public float? TVmgg { get; set; }

    /// <summary>
    /// The 31 columns g01 to g31 are written one per line here but match PContPresenze09 in names,
    /// types and the 5-character cap.
    /// </summary>
    [Column("g01"), StringLength(5)] public string? G01 { get; set; }
    [Column("g02"), StringLength(5)] public string? G02 { get; set; }
    [Column("g03"), StringLength(5)] public string? G03 { get; set; }
    [Column("g04"), StringLength(5)] public string? G04 { get; set; }
    [Column("g05"), StringLength(5)] public string? G05 { get; set; }
    [Column("g06"), StringLength(5)] public string? G06 { get; set; }
    [Column("g07"), StringLength(5)] public string? G07 { get; set; }
    [Column("g08"), StringLength(5)] public string? G08 { get; set; }
    [Column("g09"), StringLength(5)] public string? G09 { get; set; }
    [Column("g10"), StringLength(5)] public string? G10 { get; set; }
    [Column("g11"), StringLength(5)] public string? G11 { get; set; }
    [Column("g12"), StringLength(5)] public string? G12 { get; set; }
    [Column("g13"), StringLength(5)] public string? G13 { get; set; }
    [Column("g14"), StringLength(5)] public string? G14 { get; set; }
    [Column("g15"), StringLength(5)] public string? G15 { get; set; }
    [Column("g16"), StringLength(5)] public string? G16 { get; set; }
    [Column("g17"), StringLength(5)] public string? G17 { get; set; }
    [Column("g18"), StringLength(5)] public string? G18 { get; set; }
    [Column("g19"), StringLength(5)] public string? G19 { get; set; }
    [Column("g20"), StringLength(5)] public string? G20 { get; set; }
    [Column("g21"), StringLength(5)] public string? G21 { get; set; }
    [Column("g22"), StringLength(5)] public string? G22 { get; set; }
    [Column("g23"), StringLength(5)] public string? G23 { get; set; }
    [Column("g24"), StringLength(5)] public string? G24 { get; set; }
    [Column("g25"), StringLength(5)] public string? G25 { get; set; }
    [Column("g26"), StringLength(5)] public string? G26 { get; set; }
    [Column("g27"), StringLength(5)] public string? G27 { get; set; }
    [Column("g28"), StringLength(5)] public string? G28 { get; set; }
    [Column("g29"), StringLength(5)] public string? G29 { get; set; }
    [Column("g30"), StringLength(5)] public string? G30 { get; set; }
    [Column("g31"), StringLength(5)] public string? G31 { get; set; }

    public float? RetSpett { get; set; }

    /// <summary>
    /// NGgnRet and NGganf keep explicit Column names because the stored spellings nGGnRet and
    /// nGGANF differ from the property names. Both are nullable, so an absent count is null rather
    /// than 0.
    /// </summary>
    [Column("nGGnRet")]
    public int?   NGgnRet { get; set; }

    public float? RetMens { get; set; }

    [Column("nGGANF")]
    public int?   NGganf { get; set; }
}
