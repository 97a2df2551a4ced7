/*
 * Maps table Z_ScaTe_Righe as an Entity Framework Core entity keyed only by a binary Sha. It holds
 * the same flag, marker, audit and note columns as the Z_SCaTe tables but has no Istruzioni, NoSum
 * or Totalizzatori. No navigation or foreign key is declared, so any link to Z_ScaTe_Periodi rows
 * through Sha must be written in queries.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[Table("Z_ScaTe_Righe")]
public class ZScaTeRighe
{
    /// <summary>
    /// This varbinary value holds at most 50 bytes. EF Core compares byte-array keys by content, so
    /// two arrays with equal bytes identify the same row.
    /// </summary>
    [Key]
    [Column("SHA")]
    [MaxLength(50)]
    public byte[] Sha { get; set; } = null!;

    /// <summary>
    /// The name is spelled CoVo here, not Covo, so the mapped column name follows this casing.
    /// </summary>
    public short CoVo { get; set; }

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

    /// <summary>
    /// smalldatetime keeps minute precision only.
    /// </summary>
    [Column(TypeName = "smalldatetime")]
    public DateTime? Modificata { get; set; }

    [StringLength(25)]
    public string? Utente { get; set; }

    [Column("T_Modifica")]
    public byte? TModifica { get; set; }

    public short? Origine { get; set; }

    [StringLength(255)]
    public string? Protezione { get; set; }

    [StringLength(1000)]
    public string? Annotazioni { get; set; }
}
