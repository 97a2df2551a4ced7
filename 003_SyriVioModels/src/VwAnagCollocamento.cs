/*
 * Keyless EF Core read model with a required CodErogante and CodDipendente on each row, plus many
 * optional text and date columns. Because it has no key, its rows can be queried but are not
 * tracked or saved. Lowercase database names such as s01 and d01 are mapped through Column
 * attributes. LINQ therefore uses the property names, while raw SQL must use the column names.
 */
using System;
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace SyriVio.Models;

[Keyless]
public partial class VwAnagCollocamento
{
    public int CodErogante { get; set; }

    public int CodDipendente { get; set; }

    [StringLength(40)]
    public string? Cogd { get; set; }

    [StringLength(40)]
    public string? Nomd { get; set; }

    [StringLength(40)]
    public string? Indd { get; set; }

    [StringLength(40)]
    public string? Cmre { get; set; }

    [StringLength(2)]
    public string? Pvre { get; set; }

    [StringLength(5)]
    public string? Capd { get; set; }

    [StringLength(40)]
    public string? Cmna { get; set; }

    [StringLength(2)]
    public string? Pvna { get; set; }

    [StringLength(16)]
    public string? Cofi { get; set; }

    [StringLength(30)]
    public string? Doba { get; set; }

    [StringLength(20)]
    public string? Fiba { get; set; }

    [StringLength(15)]
    public string? Tedi { get; set; }

    [StringLength(5)]
    public string? Coco { get; set; }

    [StringLength(4)]
    public string? Ccon { get; set; }

    [StringLength(5)]
    public string? Cap1 { get; set; }

    [StringLength(11)]
    public string? Ivad { get; set; }

    [StringLength(10)]
    public string? Maen { get; set; }

    [StringLength(15)]
    public string? Nuff { get; set; }

    [StringLength(3)]
    public string? Nazi { get; set; }

    /// <summary>
    /// The s and d columns are spread through the class rather than kept in number order, so read
    /// the whole class before adding or renaming one.
    /// </summary>
    [Column("s01")]
    [StringLength(50)]
    public string? S01 { get; set; }

    [Column("s02")]
    [StringLength(50)]
    public string? S02 { get; set; }

    [Column("s08")]
    [StringLength(30)]
    public string? S08 { get; set; }

    [StringLength(15)]
    public string? Numa { get; set; }

    public bool? O2 { get; set; }

    /// <summary>
    /// These datetime columns keep the time of day. A null means the column was null in the row
    /// that was read.
    /// </summary>
    [Column("d01", TypeName = "datetime")]
    public DateTime? D01 { get; set; }

    [Column("d10", TypeName = "datetime")]
    public DateTime? D10 { get; set; }

    /// <summary>
    /// The fields ending in 31 repeat the shapes and lengths of Indd, Pvre, Capd, Cmre and Coco.
    /// They give a second, independent set of those address values.
    /// </summary>
    [StringLength(40)]
    public string? Indd31 { get; set; }

    [StringLength(2)]
    public string? Pvre31 { get; set; }

    [StringLength(5)]
    public string? Capd31 { get; set; }

    [StringLength(40)]
    public string? Cmre31 { get; set; }

    [StringLength(5)]
    public string? Coco31 { get; set; }

    [Column("s04")]
    [StringLength(50)]
    public string? S04 { get; set; }

    [Column("s05")]
    [StringLength(50)]
    public string? S05 { get; set; }

    [Column("s06")]
    [StringLength(50)]
    public string? S06 { get; set; }

    [Column("s07")]
    [StringLength(30)]
    public string? S07 { get; set; }

    [Column("d02", TypeName = "datetime")]
    public DateTime? D02 { get; set; }

    [Column("d03", TypeName = "datetime")]
    public DateTime? D03 { get; set; }

    [Column("s09")]
    [StringLength(30)]
    public string? S09 { get; set; }
}
