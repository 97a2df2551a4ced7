/*
 * Maps table Z_SCaTe_05 as a tracked EF Core entity keyed on AnnoMese, CodErogante and Covo
 * together. Its columns match ZScaTe01 column for column.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace MiriMex.Models;

/// <summary>
/// The names in [PrimaryKey] must match the property names exactly, and they set the key order. Two
/// rows may share AnnoMese when CodErogante or Covo differ.
/// </summary>
[Table("Z_SCaTe_05")]
[PrimaryKey("AnnoMese", "CodErogante", "Covo")]
public class ZScaTe05
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; }

    [Key]
    public int CodErogante { get; set; }

    [Key]
    public short Covo { get; set; }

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
    /// smalldatetime keeps values only to the minute, so any seconds are dropped on save.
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

    /// <summary>
    /// ntext is an unbounded Unicode text column, so no length limit applies here.
    /// </summary>
    [Column(TypeName = "ntext")]
    public string Istruzioni { get; set; }

    public bool? NoSum { get; set; }

    /// <summary>
    /// [Unicode(false)] makes this column varchar(10) rather than nvarchar. Characters outside the
    /// database code page may not round-trip.
    /// </summary>
    [StringLength(10)]
    [Unicode(false)]
    public string Totalizzatori { get; set; }
}
