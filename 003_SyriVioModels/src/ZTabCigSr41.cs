// ZTabCigSr41: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// The composite key is declared here, in the order CodErogante, CodDipendente, Record. EF Core
/// does not accept [Key] on several properties alone, so removing this attribute would mean
/// configuring the key in the model builder. Two rows that share CodErogante and CodDipendente but
/// have Record "01" and "02" are distinct, while a repeat of all three parts is a duplicate key.
/// </summary>
[PrimaryKey("CodErogante", "CodDipendente", "Record")]
[Table("Z_TabCIG_SR41")]
public class ZTabCigSr41
{

    /// <summary>
    /// EF Core does not generate values for a composite key by default, so callers must set this
    /// before adding a new row.
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Like CodErogante, this must be set by the caller. Changing it on a tracked entity changes
    /// its identity, which EF Core does not allow.
    /// </summary>
    [Key]
    public int CodDipendente { get; set; }

    /// <summary>
    /// The null! initializer only silences nullability warnings. A row still needs a real value
    /// here before saving, because a null key part is rejected.
    /// </summary>
    [Key]
    [StringLength(2)]
    public string Record { get; set; } = null!;

    /// <summary>
    /// The columns s01 to s54 are nullable text of up to 255 characters each. Any typing or meaning
    /// is applied by the code that reads them, not by this mapping.
    /// </summary>
    [Column("s01")]
    [StringLength(255)]
    public string? S01 { get; set; }

    /// <summary>
    /// Each [Column] keeps the database's lower-case name, so renaming a property such as S02 still
    /// binds it to column s02.
    /// </summary>
    [Column("s02")]
    [StringLength(255)]
    public string? S02 { get; set; }

    [Column("s03")]
    [StringLength(255)]
    public string? S03 { get; set; }

    [Column("s04")]
    [StringLength(255)]
    public string? S04 { get; set; }

    [Column("s05")]
    [StringLength(255)]
    public string? S05 { get; set; }

    [Column("s06")]
    [StringLength(255)]
    public string? S06 { get; set; }

    [Column("s07")]
    [StringLength(255)]
    public string? S07 { get; set; }

    [Column("s08")]
    [StringLength(255)]
    public string? S08 { get; set; }

    [Column("s09")]
    [StringLength(255)]
    public string? S09 { get; set; }

    [Column("s10")]
    [StringLength(255)]
    public string? S10 { get; set; }

    [Column("s11")]
    [StringLength(255)]
    public string? S11 { get; set; }

    [Column("s12")]
    [StringLength(255)]
    public string? S12 { get; set; }

    [Column("s13")]
    [StringLength(255)]
    public string? S13 { get; set; }

    [Column("s14")]
    [StringLength(255)]
    public string? S14 { get; set; }

    [Column("s15")]
    [StringLength(255)]
    public string? S15 { get; set; }

    [Column("s16")]
    [StringLength(255)]
    public string? S16 { get; set; }

    [Column("s17")]
    [StringLength(255)]
    public string? S17 { get; set; }

    [Column("s18")]
    [StringLength(255)]
    public string? S18 { get; set; }

    [Column("s19")]
    [StringLength(255)]
    public string? S19 { get; set; }

    [Column("s20")]
    [StringLength(255)]
    public string? S20 { get; set; }

    [Column("s21")]
    [StringLength(255)]
    public string? S21 { get; set; }

    [Column("s22")]
    [StringLength(255)]
    public string? S22 { get; set; }

    [Column("s23")]
    [StringLength(255)]
    public string? S23 { get; set; }

    [Column("s24")]
    [StringLength(255)]
    public string? S24 { get; set; }

    /// <summary>
    /// Because these are nullable, null and an empty string are different stored values, and code
    /// that reads them must handle both.
    /// </summary>
    [Column("s25")]
    [StringLength(255)]
    public string? S25 { get; set; }

    [Column("s26")]
    [StringLength(255)]
    public string? S26 { get; set; }

    [Column("s27")]
    [StringLength(255)]
    public string? S27 { get; set; }

    [Column("s28")]
    [StringLength(255)]
    public string? S28 { get; set; }

    [Column("s29")]
    [StringLength(255)]
    public string? S29 { get; set; }

    [Column("s30")]
    [StringLength(255)]
    public string? S30 { get; set; }

    [Column("s31")]
    [StringLength(255)]
    public string? S31 { get; set; }

    [Column("s32")]
    [StringLength(255)]
    public string? S32 { get; set; }

    [Column("s33")]
    [StringLength(255)]
    public string? S33 { get; set; }

    [Column("s34")]
    [StringLength(255)]
    public string? S34 { get; set; }

    [Column("s35")]
    [StringLength(255)]
    public string? S35 { get; set; }

    [Column("s36")]
    [StringLength(255)]
    public string? S36 { get; set; }

    [Column("s37")]
    [StringLength(255)]
    public string? S37 { get; set; }

    [Column("s38")]
    [StringLength(255)]
    public string? S38 { get; set; }

    [Column("s39")]
    [StringLength(255)]
    public string? S39 { get; set; }

    [Column("s40")]
    [StringLength(255)]
    public string? S40 { get; set; }

    [Column("s41")]
    [StringLength(255)]
    public string? S41 { get; set; }

    [Column("s42")]
    [StringLength(255)]
    public string? S42 { get; set; }

    [Column("s43")]
    [StringLength(255)]
    public string? S43 { get; set; }

    [Column("s44")]
    [StringLength(255)]
    public string? S44 { get; set; }

    [Column("s45")]
    [StringLength(255)]
    public string? S45 { get; set; }

    [Column("s46")]
    [StringLength(255)]
    public string? S46 { get; set; }

    [Column("s47")]
    [StringLength(255)]
    public string? S47 { get; set; }

    [Column("s48")]
    [StringLength(255)]
    public string? S48 { get; set; }

    [Column("s49")]
    [StringLength(255)]
    public string? S49 { get; set; }

    [Column("s50")]
    [StringLength(255)]
    public string? S50 { get; set; }

    [Column("s51")]
    [StringLength(255)]
    public string? S51 { get; set; }

    [Column("s52")]
    [StringLength(255)]
    public string? S52 { get; set; }

    [Column("s53")]
    [StringLength(255)]
    public string? S53 { get; set; }

    /// <summary>
    /// StringLength(255) sets the mapped column size, but EF Core does not check it on SaveChanges.
    /// A 300-character value is passed to the database unchanged, and the outcome depends on the
    /// database.
    /// </summary>
    [Column("s54")]
    [StringLength(255)]
    public string? S54 { get; set; }
}
