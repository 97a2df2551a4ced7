/*
 * Maps the P_TabLibroMatricola table to an EF Core entity keyed on CodErogante plus Matr, so Matr
 * only has to be unique within one CodErogante. CodDipendente and CodProduzione are plain nullable
 * integers with no navigation or foreign-key attribute, so queries link rows by matching those
 * values. Most columns are nullable, and several carry explicit column names whose casing differs
 * from the property names.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models;

[PrimaryKey("CodErogante", "Matr")]
[Table("P_TabLibroMatricola")]
public partial class PTabLibroMatricola
{
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int Matr { get; set; }

    public bool? Flst { get; set; }

    public int? CodDipendente { get; set; }

    [StringLength(40)]
    public string? Cogd { get; set; }

    [StringLength(40)]
    public string? Nomd { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    [StringLength(40)]
    public string? Nasc { get; set; }

    /// <summary>
    /// This Column attribute and the ones below keep the exact database names (pNasc, dNasc,
    /// GGColl, nStraordinari, DP...). LINQ uses the property names, but raw SQL against this table
    /// must use the column names.
    /// </summary>
    [Column("pNasc")]
    [StringLength(2)]
    public string? PNasc { get; set; }

    [Column("dNasc", TypeName = "smalldatetime")]
    public DateTime? DNasc { get; set; }

    [StringLength(40)]
    public string? Indd { get; set; }

    [StringLength(40)]
    public string? Cmre { get; set; }

    /// <summary>
    /// Neither Inizio nor Fine is required, and the entity sets no order rule between them.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Inizio { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? Fine { get; set; }

    [StringLength(20)]
    public string? Cate { get; set; }

    [StringLength(15)]
    public string? Ente { get; set; }

    [StringLength(10)]
    public string? Maen { get; set; }

    [StringLength(40)]
    public string? ComComu { get; set; }

    [StringLength(15)]
    public string? ComNume { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? ComData { get; set; }

    [StringLength(1000)]
    public string? Annotazioni { get; set; }

    [StringLength(20)]
    public string? Retribuzione { get; set; }

    [StringLength(20)]
    public string? Livello { get; set; }

    public int? CodProduzione { get; set; }

    public int? Utente { get; set; }

    public short? Annullato { get; set; }

    [Column("GGColl")]
    public short? Ggcoll { get; set; }

    [StringLength(3)]
    public string? TipoDich { get; set; }

    public double? Importo { get; set; }

    public double? Diritti { get; set; }

    public double? Acconti { get; set; }

    [StringLength(255)]
    public string? Diaria { get; set; }

    public double? Straordinari { get; set; }

    [Column("nStraordinari")]
    public double? NStraordinari { get; set; }

    public double? TotaleGen { get; set; }

    [StringLength(1)]
    public string? TipoRet { get; set; }

    [Column("DP101")]
    [StringLength(1)]
    public string? Dp101 { get; set; }

    [Column("DP122")]
    [StringLength(1)]
    public string? Dp122 { get; set; }

    [Column("DP428")]
    public double? Dp428 { get; set; }

    [Column("DP468")]
    public double? Dp468 { get; set; }

    [Column("DP998")]
    public double? Dp998 { get; set; }

    [Column("DP1026")]
    public double? Dp1026 { get; set; }

    public int? CodCat { get; set; }

    [StringLength(20)]
    public string? Nuff { get; set; }

    [StringLength(2)]
    public string? Pvre { get; set; }

    /// <summary>
    /// DataColloc, DataVidima and DataScheda use datetime rather than smalldatetime, so they keep
    /// the seconds and fractions that the smalldatetime columns above drop.
    /// </summary>
    [Column(TypeName = "datetime")]
    public DateTime? DataColloc { get; set; }

    public int? UteVidima { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? DataVidima { get; set; }

    public int? UteScheda { get; set; }

    [Column(TypeName = "datetime")]
    public DateTime? DataScheda { get; set; }

    public int? TipoCom { get; set; }

    [StringLength(16)]
    public string? CodComPrec { get; set; }

    [Column("DP405")]
    public double? Dp405 { get; set; }

    [Column("DP270")]
    [StringLength(10)]
    public string? Dp270 { get; set; }

    /// <summary>
    /// MaxLength limits the SHA column to at most 50 bytes. Nothing in this entity fills in or
    /// computes the value.
    /// </summary>
    [Column("SHA")]
    [MaxLength(50)]
    public byte[]? Sha { get; set; }
}
