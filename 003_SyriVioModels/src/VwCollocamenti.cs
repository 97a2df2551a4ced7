/*
 * Keyless EF Core read model that repeats field names and types found in PTabLibroMatricola, such
 * as CodErogante, Matr, Inizio, Fine and the DP columns, next to person fields like Cogd, Nomd and
 * Cofi. Here Matr and CodErogante are not a key, so identical rows stay separate and nothing can
 * be saved back.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models;

[Keyless]
public partial class VwCollocamenti
{
    [StringLength(40)]
    public string? Cogd { get; set; }

    [StringLength(40)]
    public string? Nomd { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    [StringLength(2)]
    public string? Pvna { get; set; }

    [StringLength(40)]
    public string? Cmna { get; set; }

    public int CodErogante { get; set; }

    public int? CodProduzione { get; set; }

    public int Matr { get; set; }

    public int? CodDipendente { get; set; }

    /// <summary>
    /// Cono allows 80 characters, twice the 40 allowed for Cogd and Nomd.
    /// </summary>
    [StringLength(80)]
    public string? Cono { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Inizio { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Fine { get; set; }

    [StringLength(3)]
    public string? TipoDich { get; set; }

    public double? Importo { get; set; }

    [StringLength(1)]
    public string? TipoRet { get; set; }

    /// <summary>
    /// Unicode(false) maps Dp122 to a non-Unicode column, unlike the same-named field in
    /// PTabLibroMatricola, which has no such attribute.
    /// </summary>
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

    public int? Utente { get; set; }

    public int? Stampe { get; set; }
}
