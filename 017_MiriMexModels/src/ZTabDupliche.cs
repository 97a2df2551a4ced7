/*
 * Maps Z_TabDupliche rows to an EF Core entity keyed by CodErogante, AnnoMese and Id, holding two
 * version strings, an attachment text and a description.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using Microsoft.EntityFrameworkCore;

namespace MiriMex.Models;

[PrimaryKey("CodErogante", "AnnoMese", "Id")]
[Table("Z_TabDupliche")]
public class ZTabDupliche
{
    [Key]
    [StringLength(6)]
    public string AnnoMese { get; set; } = null!;

    [Key]
    public int CodErogante { get; set; }

    /// <summary>
    /// Id maps to column ID. As part of a composite key it gets no generated value, so the caller
    /// supplies it. ZTabDuplicheDett repeats these three key values and adds Nuri.
    /// </summary>
    [Key]
    [Column("ID")]
    public int Id { get; set; }

    [StringLength(15)]
    public string? Versione { get; set; }

    [StringLength(255)]
    public string? Allegato { get; set; }

    [StringLength(255)]
    public string? Descrizione { get; set; }

    [StringLength(15)]
    public string? VersionePrec { get; set; }
}
