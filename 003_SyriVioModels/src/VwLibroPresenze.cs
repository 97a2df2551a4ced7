/*
 * Defines the keyless EF Core row shape with one row per CodErogante, Peri, CodDipendente and Codi
 * combination as read. Its 31 numbered G columns each hold a short text value. Rows are untracked
 * and can't be saved back. Most columns map to lower-case database names through [Column], so the
 * C# casing differs from the database.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Newtonsoft.Json;
using Microsoft.Data.SqlClient;
using System.Linq.Expressions;

namespace SyriVio.Models;

[Keyless]
public partial class VwLibroPresenze
{
    /// <summary>
    /// CodErogante, CodDipendente and Codi are non-nullable ints. A NULL in any of them makes EF
    /// Core throw while reading, so the source must always fill them.
    /// </summary>
    public int CodErogante { get; set; }

    /// <summary>
    /// Peri is limited to 7 characters here, while the F24 classes allow 10 for their upper-case
    /// PERI column. Values shared between them must fit the shorter limit.
    /// </summary>
    [StringLength(7)]
    public string? Peri { get; set; }

    public int CodDipendente { get; set; }

    public int Codi { get; set; }

    /// <summary>
    /// TVmor and TVmgg are nullable floats, which are single precision with about 7 significant
    /// digits. Results computed with doubles elsewhere may differ slightly when compared with them.
    /// </summary>
    [Column("tVmor")]
    public float? TVmor { get; set; }

    [Column("tVmgg")]
    public float? TVmgg { get; set; }

    /// <summary>
    /// G01 to G31 are 31 separate 5-character properties, each mapped to a lower-case column from
    /// g01 to g31. No indexer exists, so picking the n-th one needs a switch or reflection, for
    /// example n = 7 gives G07. Any of them may be null.
    /// </summary>
    [Column("g01")]
    [StringLength(5)]
    public string? G01 { get; set; }

    [Column("g02")]
    [StringLength(5)]
    public string? G02 { get; set; }

    [Column("g03")]
    [StringLength(5)]
    public string? G03 { get; set; }

    [Column("g04")]
    [StringLength(5)]
    public string? G04 { get; set; }

    [Column("g05")]
    [StringLength(5)]
    public string? G05 { get; set; }

    [Column("g06")]
    [StringLength(5)]
    public string? G06 { get; set; }

    [Column("g07")]
    [StringLength(5)]
    public string? G07 { get; set; }

    [Column("g08")]
    [StringLength(5)]
    public string? G08 { get; set; }

    [Column("g09")]
    [StringLength(5)]
    public string? G09 { get; set; }

    [Column("g10")]
    [StringLength(5)]
    public string? G10 { get; set; }

    [Column("g11")]
    [StringLength(5)]
    public string? G11 { get; set; }

    [Column("g12")]
    [StringLength(5)]
    public string? G12 { get; set; }

    [Column("g13")]
    [StringLength(5)]
    public string? G13 { get; set; }

    [Column("g14")]
    [StringLength(5)]
    public string? G14 { get; set; }

    [Column("g15")]
    [StringLength(5)]
    public string? G15 { get; set; }

    [Column("g16")]
    [StringLength(5)]
    public string? G16 { get; set; }

    [Column("g17")]
    [StringLength(5)]
    public string? G17 { get; set; }

    [Column("g18")]
    [StringLength(5)]
    public string? G18 { get; set; }

    [Column("g19")]
    [StringLength(5)]
    public string? G19 { get; set; }

    [Column("g20")]
    [StringLength(5)]
    public string? G20 { get; set; }

    [Column("g21")]
    [StringLength(5)]
    public string? G21 { get; set; }

    [Column("g22")]
    [StringLength(5)]
    public string? G22 { get; set; }

    [Column("g23")]
    [StringLength(5)]
    public string? G23 { get; set; }

    [Column("g24")]
    [StringLength(5)]
    public string? G24 { get; set; }

    [Column("g25")]
    [StringLength(5)]
    public string? G25 { get; set; }

    [Column("g26")]
    [StringLength(5)]
    public string? G26 { get; set; }

    [Column("g27")]
    [StringLength(5)]
    public string? G27 { get; set; }

    [Column("g28")]
    [StringLength(5)]
    public string? G28 { get; set; }

    [Column("g29")]
    [StringLength(5)]
    public string? G29 { get; set; }

    [Column("g30")]
    [StringLength(5)]
    public string? G30 { get; set; }

    [Column("g31")]
    [StringLength(5)]
    public string? G31 { get; set; }

    /// <summary>
    /// Cofi is 16 characters long, the same length as CodFiscale in VwF24Gen.
    /// </summary>
    [StringLength(16)]
    public string? Cofi { get; set; }

    /// <summary>
    /// Blocco is a nullable bool, so a NULL column reads as null, not false.
    /// </summary>
    public bool? Blocco { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }

    /// <summary>
    /// Cono maps to the lower-case column "cono" and allows up to 81 characters.
    /// </summary>
    [Column("cono")]
    [StringLength(81)]
    public string? Cono { get; set; }
}
