// ZTabFiliali: copied from 017_MiriMexModels (MiriMex.Models), without the AnnoMese key part that only the
// historical database APWSTORICO has.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace SyriVio.Models;

/// <summary>
/// Maps one row of table Z_TabFiliali for Entity Framework Core, keyed by CodErogante and Codice
/// together, so the same Codice may occur once under each CodErogante. Every non-key column is
/// nullable, and most are short text. StringLength sets the maximum length in the EF model, but EF
/// Core does not itself reject longer values on save, so the limit is enforced by validation or by
/// the database column. Columns whose database spelling differs from the property name carry an
/// explicit Column name.
/// </summary>
[PrimaryKey("CodErogante", "Codice")]
[Table("Z_TabFiliali")]
public class ZTabFiliali
{

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// The key follows the PrimaryKey attribute order, so Find(5, 12) looks up CodErogante 5 and
    /// Codice 12; swapping the arguments finds a different row or none.
    /// </summary>
    [Key]
    public int Codice { get; set; }

    [StringLength(100)]
    public string? Rags { get; set; }

    [StringLength(40)]
    public string? Indi { get; set; }

    [StringLength(5)]
    public string? Coap { get; set; }

    [StringLength(40)]
    public string? Comu { get; set; }

    [StringLength(2)]
    public string? Prov { get; set; }

    [StringLength(13)]
    public string? Main { get; set; }

    [StringLength(30)]
    public string? Sein { get; set; }

    [StringLength(50)]
    public string? Tiat { get; set; }

    [StringLength(4)]
    public string? Csap { get; set; }

    [StringLength(17)]
    public string? Fila { get; set; }

    /// <summary>
    /// A nullable bool maps to a nullable bit column on SQL Server, so reading code must handle
    /// true, false and null; GetValueOrDefault() turns null into false.
    /// </summary>
    public bool? Dmqi { get; set; }

    [StringLength(10)]
    public string? Cois { get; set; }

    [StringLength(5)]
    public string? Csc1 { get; set; }

    [StringLength(16)]
    public string? Coau { get; set; }

    /// <summary>
    /// The property and column differ only in letter case; the explicit name keeps the generated
    /// SQL spelling the column as CCin.
    /// </summary>
    [Column("CCin")]
    [StringLength(4)]
    public string? Ccin { get; set; }

    [StringLength(1)]
    public string? Sias { get; set; }

    [StringLength(15)]
    public string? Mail { get; set; }

    [StringLength(4)]
    public string? Vota { get; set; }

    [StringLength(1)]
    public string? Gein { get; set; }

    [StringLength(15)]
    public string? Maen { get; set; }

    [StringLength(3)]
    public string? Caim { get; set; }

    [StringLength(5)]
    public string? Csen { get; set; }

    [StringLength(10)]
    public string? Inpd { get; set; }

    [StringLength(16)]
    public string? Cofr { get; set; }

    [StringLength(2)]
    public string? Cclr { get; set; }

    [StringLength(30)]
    public string? Colr { get; set; }

    [StringLength(30)]
    public string? Nolr { get; set; }

    [StringLength(1)]
    public string? Selr { get; set; }

    [StringLength(10)]
    public string? Dnlr { get; set; }

    [StringLength(40)]
    public string? Cnlr { get; set; }

    [StringLength(2)]
    public string? Pnlr { get; set; }

    [StringLength(40)]
    public string? Inlr { get; set; }

    [StringLength(40)]
    public string? Crlr { get; set; }

    [StringLength(5)]
    public string? Cplr { get; set; }

    [StringLength(2)]
    public string? Prlr { get; set; }

    [StringLength(20)]
    public string? Telr { get; set; }

    /// <summary>
    /// The UL group maps mixed-case column names such as IndiUL and nTelUL. Each property carries
    /// its own Column attribute, so renaming a property does not change the column it reads.
    /// </summary>
    [Column("IndiUL")]
    [StringLength(40)]
    public string? IndiUl { get; set; }

    [Column("CoapUL")]
    [StringLength(5)]
    public string? CoapUl { get; set; }

    [Column("ComuUL")]
    [StringLength(40)]
    public string? ComuUl { get; set; }

    [Column("ProvUL")]
    [StringLength(2)]
    public string? ProvUl { get; set; }

    [Column("CComUL")]
    [StringLength(4)]
    public string? CcomUl { get; set; }

    [Column("nTelUL")]
    [StringLength(20)]
    public string? NTelUl { get; set; }

    [Column("nFaxUL")]
    [StringLength(20)]
    public string? NFaxUl { get; set; }

    [Column("emaiUL")]
    [StringLength(35)]
    public string? EmaiUl { get; set; }

    /// <summary>
    /// Boll maps to the lowercase column boll. Together with Chpe, it allows 255 characters, the
    /// widest text in this class.
    /// </summary>
    [Column("boll")]
    [StringLength(255)]
    public string? Boll { get; set; }

    /// <summary>
    /// All the s-numbered properties map to lowercase s columns of up to 50 characters, each
    /// spelled out in its Column attribute.
    /// </summary>
    [Column("s40")]
    [StringLength(50)]
    public string? S40 { get; set; }

    [Column("s48")]
    [StringLength(50)]
    public string? S48 { get; set; }

    [Column("s49")]
    [StringLength(50)]
    public string? S49 { get; set; }

    [Column("s50")]
    [StringLength(50)]
    public string? S50 { get; set; }

    [StringLength(10)]
    public string? Vadf { get; set; }

    [StringLength(10)]
    public string? Cods { get; set; }

    [StringLength(5)]
    public string? Chac { get; set; }

    [StringLength(255)]
    public string? Chpe { get; set; }

    [Column("s58")]
    [StringLength(50)]
    public string? S58 { get; set; }

    [Column("s59")]
    [StringLength(50)]
    public string? S59 { get; set; }

    [Column("s60")]
    [StringLength(50)]
    public string? S60 { get; set; }

    [Column("s61")]
    [StringLength(50)]
    public string? S61 { get; set; }

    [Column("s62")]
    [StringLength(50)]
    public string? S62 { get; set; }

    [Column("s63")]
    [StringLength(50)]
    public string? S63 { get; set; }

    [Column("s64")]
    [StringLength(50)]
    public string? S64 { get; set; }

    [Column("s65")]
    [StringLength(50)]
    public string? S65 { get; set; }

    /// <summary>
    /// This is a nullable int, so a NULL in the database reads as null, not zero, and a comparison
    /// such as == 1 is false for it.
    /// </summary>
    public int? EscludiDaMediaOcc { get; set; }

    [StringLength(10)]
    public string? SantoPatrono { get; set; }

    public int? CausSantoPatrono { get; set; }

    /// <summary>
    /// Holds up to 10 characters, the same length as Cois.
    /// </summary>
    [StringLength(10)]
    public string? Cois2022 { get; set; }
}
