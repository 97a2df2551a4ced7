// CAnagrafica: copied from 003_SyriVioModels (SyriVio.Models), where the APWSTORICO context also names it.
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

[Table("C_Anagrafica")]
public partial class CAnagrafica
{
    /// <summary>
    /// Primary key, mapped to column IDPercipiente. CParcelle has a nullable int Idpercipiente
    /// mapped to a column of the same name, but neither class declares a navigation or foreign key
    /// between them.
    /// </summary>
    [Key]
    [Column("IDPercipiente")]
    public int Idpercipiente { get; set; }

    /// <summary>
    /// LA1 to LA18 are eighteen columns of the same shape: nullable text of at most 80 characters,
    /// each mapped to its upper-case LA column name. StringLength sets both the model's maximum
    /// length and the validation limit.
    /// </summary>
    [Column("LA1")]
    [StringLength(80)]
    public string? La1 { get; set; }

    [Column("LA2")]
    [StringLength(80)]
    public string? La2 { get; set; }

    [Column("LA3")]
    [StringLength(80)]
    public string? La3 { get; set; }

    [Column("LA4")]
    [StringLength(80)]
    public string? La4 { get; set; }

    [Column("LA5")]
    [StringLength(80)]
    public string? La5 { get; set; }

    [Column("LA6")]
    [StringLength(80)]
    public string? La6 { get; set; }

    [Column("LA7")]
    [StringLength(80)]
    public string? La7 { get; set; }

    [Column("LA8")]
    [StringLength(80)]
    public string? La8 { get; set; }

    [Column("LA9")]
    [StringLength(80)]
    public string? La9 { get; set; }

    [Column("LA10")]
    [StringLength(80)]
    public string? La10 { get; set; }

    [Column("LA11")]
    [StringLength(80)]
    public string? La11 { get; set; }

    [Column("LA12")]
    [StringLength(80)]
    public string? La12 { get; set; }

    [Column("LA13")]
    [StringLength(80)]
    public string? La13 { get; set; }

    [Column("LA14")]
    [StringLength(80)]
    public string? La14 { get; set; }

    [Column("LA15")]
    [StringLength(80)]
    public string? La15 { get; set; }

    [Column("LA16")]
    [StringLength(80)]
    public string? La16 { get; set; }

    [Column("LA17")]
    [StringLength(80)]
    public string? La17 { get; set; }

    [Column("LA18")]
    [StringLength(80)]
    public string? La18 { get; set; }

    /// <summary>
    /// Nullable text of at most 5 characters, in column CAP.
    /// </summary>
    [Column("CAP")]
    [StringLength(5)]
    public string? Cap { get; set; }
}
