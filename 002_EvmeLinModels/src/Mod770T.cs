/*
 * Maps dbo.MOD_770_T rows, each describing one Campo of a Quadro for an Anno. A row records its
 * input and output formats, whether it repeats, its minimum and maximum as text, a size and a TMP
 * value.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace EvmeLin.Models;

[PrimaryKey(nameof(Anno), nameof(Quadro), nameof(Campo))]
[Table("MOD_770_T", Schema = "dbo")]
public partial class Mod770T
{
    /// <summary>
    /// The PrimaryKey attribute orders the key as Anno, Quadro, Campo, so DbSet.Find expects its
    /// values in that order.
    /// </summary>
    [Key]
    public int Anno { get; set; }

    [Key]
    [StringLength(255)]
    public string Quadro { get; set; } = null!;

    [Key]
    [StringLength(255)]
    public string Campo { get; set; } = null!;

    [StringLength(255)]
    public string? FormatoIn { get; set; }

    [Column("FormatoOUT")]
    [StringLength(255)]
    public string? FormatoOut { get; set; }

    /// <summary>
    /// A non-nullable bool, so the column is required and a new row defaults to false.
    /// </summary>
    public bool Multiplo { get; set; }

    /// <summary>
    /// Minimo and Massimo are strings, so comparing them directly is textual: "9" sorts after "10".
    /// </summary>
    [StringLength(255)]
    public string? Minimo { get; set; }

    [StringLength(255)]
    public string? Massimo { get; set; }

    public int? Dimensione { get; set; }

    [Column("TMP")]
    [StringLength(50)]
    public string? Tmp { get; set; }
}
