/*
 * Maps a read-only EF Core entity with the same columns as the numbered Z_SCaTe tables, except
 * Istruzioni, NoSum and Totalizzatori. It has no [Table] attribute, so its source name comes from
 * EF Core conventions or the context's configuration.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;


/// <summary>
/// [Keyless] means EF Core never tracks these rows. They can be read by queries but cannot be
/// inserted, updated or deleted through SaveChanges.
/// </summary>
[Keyless]
public class ZScaTe
{

    [StringLength(6)]
    public string AnnoMese { get; set; }

    public int CodErogante { get; set; }

    /// <summary>
    /// This property is spelled CoVo here but Covo in the keyed tables, so code that copies between
    /// the types needs an explicit mapping.
    /// </summary>
    public short CoVo { get; set; }

    [StringLength(25)]
    public string Devo { get; set; }

    [StringLength(1)]
    public string Tipo { get; set; }

    [Column("INPS")]
    [StringLength(1)]
    public string Inps { get; set; }

    [Column("IRPE")]
    [StringLength(1)]
    public string Irpe { get; set; }

    [Column("TFRA")]
    [StringLength(1)]
    public string Tfra { get; set; }

    [StringLength(1)]
    public string D201 { get; set; }

    [StringLength(1)]
    public string D202 { get; set; }

    [StringLength(1)]
    public string D203 { get; set; }

    [StringLength(1)]
    public string D204 { get; set; }

    [StringLength(1)]
    public string D205 { get; set; }

    [StringLength(1)]
    public string D206 { get; set; }

    [StringLength(1)]
    public string D207 { get; set; }

    [StringLength(1)]
    public string D208 { get; set; }

    [StringLength(1)]
    public string D209 { get; set; }

    [StringLength(1)]
    public string D210 { get; set; }

    public int? Qual { get; set; }

    public int? Inib { get; set; }

    public bool? Stdc { get; set; }

    public bool? Prot { get; set; }

    [Column("STCe")]
    public bool? Stce { get; set; }

    [Column("STBo")]
    public bool? Stbo { get; set; }

    /// <summary>
    /// smalldatetime keeps values only to the minute, so any seconds are dropped when a row is
    /// written.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Modificata { get; set; }

    [StringLength(25)]
    public string Utente { get; set; }

    [Column("T_Modifica")]
    public byte? TModifica { get; set; }

    public short? Origine { get; set; }

    [StringLength(255)]
    public string Protezione { get; set; }

    [StringLength(1000)]
    public string Annotazioni { get; set; }
}
