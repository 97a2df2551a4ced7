/*
 * Maps table Z_SCaTe_40 as an Entity Framework Core entity that only holds data. Its composite key
 * is AnnoMese, CodErogante and Covo, and every other column is optional. These include one-letter
 * flag columns, integer and boolean markers, modification audit fields, notes, and the Istruzioni
 * and Totalizzatori texts.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// Key values are passed to Find in the order PrimaryKey gives: AnnoMese, CodErogante, Covo.
/// </summary>
[Table("Z_SCaTe_40")]
[PrimaryKey(nameof(AnnoMese), nameof(CodErogante), nameof(Covo))]
public class ZScaTe40
{
    /// <summary>
    /// The field is capped at six characters. The null! initializer only suppresses the warning, so
    /// the key must be filled before insert.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Covo { get; set; }

    [StringLength(25)]
    public string? Devo { get; set; }

    [StringLength(1)]
    public string? Tipo { get; set; }

    [Column("INPS")]
    [StringLength(1)]
    public string? Inps { get; set; }

    [Column("IRPE")]
    [StringLength(1)]
    public string? Irpe { get; set; }

    [Column("TFRA")]
    [StringLength(1)]
    public string? Tfra { get; set; }

    [StringLength(1)]
    public string? D201 { get; set; }

    [StringLength(1)]
    public string? D202 { get; set; }

    [StringLength(1)]
    public string? D203 { get; set; }

    [StringLength(1)]
    public string? D204 { get; set; }

    [StringLength(1)]
    public string? D205 { get; set; }

    [StringLength(1)]
    public string? D206 { get; set; }

    [StringLength(1)]
    public string? D207 { get; set; }

    [StringLength(1)]
    public string? D208 { get; set; }

    [StringLength(1)]
    public string? D209 { get; set; }

    [StringLength(1)]
    public string? D210 { get; set; }

    public int? Qual { get; set; }

    public int? Inib { get; set; }

    public bool? Stdc { get; set; }

    public bool? Prot { get; set; }

    [Column("STCe")]
    public bool? Stce { get; set; }

    [Column("STBo")]
    public bool? Stbo { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Modificata { get; set; }

    [StringLength(25)]
    public string? Utente { get; set; }

    /// <summary>
    /// byte maps to tinyint, so values range from 0 to 255.
    /// </summary>
    [Column("T_Modifica")]
    public byte? TModifica { get; set; }

    public short? Origine { get; set; }

    [StringLength(255)]
    public string? Protezione { get; set; }

    [StringLength(1000)]
    public string? Annotazioni { get; set; }

    /// <summary>
    /// ntext has no length cap here, unlike the other text columns.
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? Istruzioni { get; set; }

    public bool? NoSum { get; set; }

    [StringLength(10)]
    [Unicode(false)]
    public string? Totalizzatori { get; set; }
}
