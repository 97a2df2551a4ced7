/*
 * Maps one row of the P_GesPresenzeLU_Causali table for Entity Framework Core, and the attributes
 * alone set the table name, the column names and the column sizes. Each row is identified by the
 * binary Sha key. It carries two nullable single-precision values, 31 short text columns g01 to
 * g31, and the Cofi, Blocco and Descrizione fields. PGesPresenzeLuTmp repeats the same column set
 * with the same types and lengths, and PGesPresenzeLuPeriodi has a SHA column of the same 50-byte
 * size.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("P_GesPresenzeLU_Causali")]
public partial class PGesPresenzeLuCausali
{
    /// <summary>
    /// Single-column key stored as binary of at most 50 bytes. The null! initializer only silences
    /// the nullable warning, so a new instance needs a real array assigned before it is saved.
    /// </summary>
    [Key]
    [Column("SHA")]
    [MaxLength(50)]
    public byte[] Sha { get; set; } = null!;

    /// <summary>
    /// C# float maps to a single-precision column, so values keep about seven significant digits.
    /// The explicit lower-case name sets the database column exactly, even though the property name
    /// is capitalised.
    /// </summary>
    [Column("tVmor")]
    public float? TVmor { get; set; }

    [Column("tVmgg")]
    public float? TVmgg { get; set; }

    /// <summary>
    /// Each of the 31 columns g01 to g31 holds at most 5 characters, and every one of them accepts
    /// null.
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

    [StringLength(16)]
    public string? Cofi { get; set; }

    public bool? Blocco { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }
}
