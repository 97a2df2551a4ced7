/*
 * Maps P_TabCollocamento rows, each identified by CodErogante, AnnoMese and Matr in that key
 * order. CodDipendente is a key column in the P_GesPresenzeLU tables but only an optional plain
 * column here. CodProduzione matches the key column of PTabCollocTestum. Most other members are
 * optional text, date, integer and double columns, and their database names are set explicitly
 * wherever the casing differs.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Matr")]
[Table("P_TabCollocamento")]
public partial class PTabCollocamento
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int Matr { get; set; }

    public int? CodDipendente { get; set; }

    [StringLength(80)]
    public string? CoNo { get; set; }

    /// <summary>
    /// Inizio, Fine and Dnas use smalldatetime, so seconds are rounded to the nearest minute on
    /// save.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Inizio { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Fine { get; set; }

    [StringLength(3)]
    public string? Tipodich { get; set; }

    /// <summary>
    /// double maps to a binary floating-point column, so an amount like 0.1 + 0.2 is stored as
    /// 0.30000000000000004 rather than exactly 0.3.
    /// </summary>
    public double? Importo { get; set; }

    [StringLength(1)]
    public string? TipoRet { get; set; }

    [StringLength(20)]
    public string? Cate { get; set; }

    public int? CodCat { get; set; }

    [StringLength(10)]
    public string? Maen { get; set; }

    [StringLength(20)]
    public string? Nuff { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Dnas { get; set; }

    [StringLength(40)]
    public string? Indd { get; set; }

    [StringLength(40)]
    public string? Cmre { get; set; }

    [Column("LNas")]
    [StringLength(40)]
    public string? Lnas { get; set; }

    [StringLength(2)]
    public string? Pvre { get; set; }

    public int? CodProduzione { get; set; }

    /// <summary>
    /// Unicode(false) makes Dp101 and Dp122 non-Unicode single-character columns, so characters
    /// outside the column's code page are not kept.
    /// </summary>
    [Column("DP101")]
    [StringLength(1)]
    [Unicode(false)]
    public string? Dp101 { get; set; }

    [Column("DP122")]
    [StringLength(1)]
    [Unicode(false)]
    public string? Dp122 { get; set; }

    [Column("DP428")]
    public double? Dp428 { get; set; }

    [Column("DP468")]
    public double? Dp468 { get; set; }

    [Column("DP998")]
    public double? Dp998 { get; set; }

    [Column("DP1026")]
    public double? Dp1026 { get; set; }

    public int? Utente { get; set; }

    public int? Stampe { get; set; }

    public int? TipoCom { get; set; }

    [StringLength(16)]
    public string? CodComPrec { get; set; }

    [Column("DP405")]
    public double? Dp405 { get; set; }

    [Column("DP270")]
    [StringLength(10)]
    public string? Dp270 { get; set; }

    [Column("CCon")]
    [StringLength(3)]
    public string? Ccon { get; set; }
}
