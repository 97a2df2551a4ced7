/*
 * Maps P_TabCollocTesta rows. The Table attribute, not the class name, decides which table is
 * used, and the key order is CodErogante, AnnoMese, CodProduzione. CodProduzione also appears, as
 * a nullable column, in PTabCollocamento.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "CodProduzione")]
[Table("P_TabCollocTesta")]
public partial class PTabCollocTestum
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public int CodProduzione { get; set; }

    [StringLength(50)]
    public string? Settore { get; set; }

    [StringLength(50)]
    public string? Produzione { get; set; }

    [StringLength(50)]
    public string? SedeProd { get; set; }

    /// <summary>
    /// Ordina is a nullable bool, while Ordina1 is a nullable 16-bit integer ranging from -32768 to
    /// 32767.
    /// </summary>
    public bool? Ordina { get; set; }

    public short? Ordina1 { get; set; }

    /// <summary>
    /// The explicit upper-case name keeps the database column CDL for the Cdl property.
    /// </summary>
    [Column("CDL")]
    [StringLength(15)]
    public string? Cdl { get; set; }

    [Column(TypeName = "smalldatetime")]
    public DateTime? DataPaga { get; set; }

    [StringLength(50)]
    public string? Inail { get; set; }

    [StringLength(50)]
    public string? Enpals { get; set; }

    public int? Sede { get; set; }

    [StringLength(50)]
    public string? Inps { get; set; }
}
