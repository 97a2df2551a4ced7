/*
 * Maps one row of the Z_SCaTe_11 table for Entity Framework Core. Rows are keyed by AnnoMese,
 * CodErogante and Covo in that order. All other properties are nullable columns, with their
 * lengths, names and SQL types set by attributes. Because the class is partial, members can be
 * added in another file without touching these mappings.
 */
using Microsoft.EntityFrameworkCore;
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

[PrimaryKey("AnnoMese", "CodErogante", "Covo")]
[Table("Z_SCaTe_11")]
public partial class ZScaTe11
{
    /// <summary>
    /// This six-character key part starts as null! and must be assigned, or saving fails for a
    /// missing key value.
    /// </summary>
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    /// <summary>
    /// CodErogante is the second key column and is an int, unlike Covo, which is short. Each value
    /// passed to Find must match its property's type.
    /// </summary>
    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Covo { get; set; }

    [StringLength(25)]
    public string? Devo { get; set; }

    [StringLength(1)]
    public string? Tipo { get; set; }

    /// <summary>
    /// The explicit name maps the property to the upper-case database column INPS.
    /// </summary>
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

    /// <summary>
    /// smalldatetime stores only to the minute, so seconds set here are rounded by SQL Server.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Modificata { get; set; }

    [StringLength(25)]
    public string? Utente { get; set; }

    /// <summary>
    /// The nullable byte maps to tinyint, which accepts 0 to 255 or null.
    /// </summary>
    [Column("T_Modifica")]
    public byte? TModifica { get; set; }

    public short? Origine { get; set; }

    [StringLength(255)]
    public string? Protezione { get; set; }

    [StringLength(1000)]
    public string? Annotazioni { get; set; }

    /// <summary>
    /// ntext is a SQL Server text type that does not support equality or ordering in queries.
    /// </summary>
    [Column(TypeName = "ntext")]
    public string? Istruzioni { get; set; }

    public bool? NoSum { get; set; }

    /// <summary>
    /// [Unicode(false)] with length 10 yields a varchar(10) column.
    /// </summary>
    [StringLength(10)]
    [Unicode(false)]
    public string? Totalizzatori { get; set; }
}
